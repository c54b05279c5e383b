<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Elenco_ModPagamento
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Elenco_ModPagamento))
        Me.panInsert = New System.Windows.Forms.Panel()
        Me.lnkCancellaBancaAssociata = New System.Windows.Forms.LinkLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.opzPagImmediato = New System.Windows.Forms.CheckBox()
        Me.opzPredefinito = New System.Windows.Forms.CheckBox()
        Me.lblIban = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNumGiorniAggiunti = New System.Windows.Forms.TextBox()
        Me.opzPagaNGIorniDopo = New System.Windows.Forms.CheckBox()
        Me.txtBancaAzienda = New System.Windows.Forms.TextBox()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.lblBancaRifAzienda = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.btnInsScadenze = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtInsScadenze = New System.Windows.Forms.TextBox()
        Me.dgRate = New System.Windows.Forms.DataGridView()
        Me.IDRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nGiorniScad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PagFineMese = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colDelete = New System.Windows.Forms.DataGridViewImageColumn()
        Me.lblDescrModPag = New System.Windows.Forms.Label()
        Me.btnModPagamento = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnSeleziona = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.dgGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Predefinito = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.panInsert.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panInsert
        '
        Me.panInsert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panInsert.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panInsert.Controls.Add(Me.lnkCancellaBancaAssociata)
        Me.panInsert.Controls.Add(Me.Panel4)
        Me.panInsert.Controls.Add(Me.lblIban)
        Me.panInsert.Controls.Add(Me.Panel3)
        Me.panInsert.Controls.Add(Me.txtBancaAzienda)
        Me.panInsert.Controls.Add(Me.txtIDBancaNs)
        Me.panInsert.Controls.Add(Me.btnBanca)
        Me.panInsert.Controls.Add(Me.lblBancaRifAzienda)
        Me.panInsert.Controls.Add(Me.Label115)
        Me.panInsert.Controls.Add(Me.btnInsScadenze)
        Me.panInsert.Controls.Add(Me.Label13)
        Me.panInsert.Controls.Add(Me.txtInsScadenze)
        Me.panInsert.Controls.Add(Me.dgRate)
        Me.panInsert.Controls.Add(Me.lblDescrModPag)
        Me.panInsert.Controls.Add(Me.btnModPagamento)
        Me.panInsert.Controls.Add(Me.Label11)
        Me.panInsert.Controls.Add(Me.cmbTipoPagamento)
        Me.panInsert.Controls.Add(Me.Label2)
        Me.panInsert.Controls.Add(Me.cmbAccreditoIn)
        Me.panInsert.Controls.Add(Me.txtID)
        Me.panInsert.Controls.Add(Me.Label1)
        Me.panInsert.Controls.Add(Me.txtDescrizione)
        Me.panInsert.Location = New System.Drawing.Point(491, 3)
        Me.panInsert.Name = "panInsert"
        Me.panInsert.Size = New System.Drawing.Size(417, 542)
        Me.panInsert.TabIndex = 124
        '
        'lnkCancellaBancaAssociata
        '
        Me.lnkCancellaBancaAssociata.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkCancellaBancaAssociata.AutoSize = True
        Me.lnkCancellaBancaAssociata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCancellaBancaAssociata.Location = New System.Drawing.Point(324, 94)
        Me.lnkCancellaBancaAssociata.Name = "lnkCancellaBancaAssociata"
        Me.lnkCancellaBancaAssociata.Size = New System.Drawing.Size(48, 13)
        Me.lnkCancellaBancaAssociata.TabIndex = 737
        Me.lnkCancellaBancaAssociata.TabStop = True
        Me.lnkCancellaBancaAssociata.Text = "Cancella"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.opzPagImmediato)
        Me.Panel4.Controls.Add(Me.opzPredefinito)
        Me.Panel4.Location = New System.Drawing.Point(8, 162)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(303, 40)
        Me.Panel4.TabIndex = 734
        '
        'opzPagImmediato
        '
        Me.opzPagImmediato.AutoSize = True
        Me.opzPagImmediato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPagImmediato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPagImmediato.Location = New System.Drawing.Point(14, 12)
        Me.opzPagImmediato.Name = "opzPagImmediato"
        Me.opzPagImmediato.Size = New System.Drawing.Size(120, 17)
        Me.opzPagImmediato.TabIndex = 11
        Me.opzPagImmediato.Text = "Pagam. Immediato"
        Me.opzPagImmediato.UseVisualStyleBackColor = True
        '
        'opzPredefinito
        '
        Me.opzPredefinito.AutoSize = True
        Me.opzPredefinito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPredefinito.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPredefinito.Location = New System.Drawing.Point(166, 12)
        Me.opzPredefinito.Name = "opzPredefinito"
        Me.opzPredefinito.Size = New System.Drawing.Size(120, 17)
        Me.opzPredefinito.TabIndex = 10
        Me.opzPredefinito.Text = "Pagam. Predefinto"
        Me.opzPredefinito.UseVisualStyleBackColor = True
        '
        'lblIban
        '
        Me.lblIban.AutoSize = True
        Me.lblIban.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIban.Location = New System.Drawing.Point(10, 137)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(33, 13)
        Me.lblIban.TabIndex = 733
        Me.lblIban.Text = "Iban:"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.txtNumGiorniAggiunti)
        Me.Panel3.Controls.Add(Me.opzPagaNGIorniDopo)
        Me.Panel3.Location = New System.Drawing.Point(36, 487)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(275, 51)
        Me.Panel3.TabIndex = 732
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 13)
        Me.Label3.TabIndex = 727
        Me.Label3.Text = "Opzioni rata Fine Mese"
        '
        'txtNumGiorniAggiunti
        '
        Me.txtNumGiorniAggiunti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumGiorniAggiunti.Location = New System.Drawing.Point(161, 21)
        Me.txtNumGiorniAggiunti.Name = "txtNumGiorniAggiunti"
        Me.txtNumGiorniAggiunti.Size = New System.Drawing.Size(95, 22)
        Me.txtNumGiorniAggiunti.TabIndex = 731
        Me.txtNumGiorniAggiunti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'opzPagaNGIorniDopo
        '
        Me.opzPagaNGIorniDopo.AutoSize = True
        Me.opzPagaNGIorniDopo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPagaNGIorniDopo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPagaNGIorniDopo.Location = New System.Drawing.Point(32, 24)
        Me.opzPagaNGIorniDopo.Name = "opzPagaNGIorniDopo"
        Me.opzPagaNGIorniDopo.Size = New System.Drawing.Size(127, 17)
        Me.opzPagaNGIorniDopo.TabIndex = 143
        Me.opzPagaNGIorniDopo.Text = "Paga N giorni dopo"
        Me.opzPagaNGIorniDopo.UseVisualStyleBackColor = True
        '
        'txtBancaAzienda
        '
        Me.txtBancaAzienda.AcceptsReturn = True
        Me.txtBancaAzienda.AcceptsTab = True
        Me.txtBancaAzienda.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtBancaAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancaAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBancaAzienda.Location = New System.Drawing.Point(8, 111)
        Me.txtBancaAzienda.MaxLength = 3276700
        Me.txtBancaAzienda.Name = "txtBancaAzienda"
        Me.txtBancaAzienda.ReadOnly = True
        Me.txtBancaAzienda.Size = New System.Drawing.Size(366, 22)
        Me.txtBancaAzienda.TabIndex = 730
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(172, 88)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(35, 20)
        Me.txtIDBancaNs.TabIndex = 729
        Me.txtIDBancaNs.Visible = False
        '
        'btnBanca
        '
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.ForeColor = System.Drawing.Color.Black
        Me.btnBanca.Image = My.Resources.Resources.w10_search_25px
        Me.btnBanca.Location = New System.Drawing.Point(379, 105)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 728
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(10, 93)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(157, 13)
        Me.lblBancaRifAzienda.TabIndex = 727
        Me.lblBancaRifAzienda.Text = "Banca associata alla modalità"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(314, 209)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(48, 13)
        Me.Label115.TabIndex = 706
        Me.Label115.Text = "Inserisci"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnInsScadenze
        '
        Me.btnInsScadenze.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsScadenze.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnInsScadenze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsScadenze.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsScadenze.Image = My.Resources.Resources.w10_insert_32px
        Me.btnInsScadenze.Location = New System.Drawing.Point(317, 225)
        Me.btnInsScadenze.Name = "btnInsScadenze"
        Me.btnInsScadenze.Size = New System.Drawing.Size(43, 31)
        Me.btnInsScadenze.TabIndex = 705
        Me.btnInsScadenze.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(41, 215)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 13)
        Me.Label13.TabIndex = 726
        Me.Label13.Text = "Scadenze (Es. 30/60/90...)"
        '
        'txtInsScadenze
        '
        Me.txtInsScadenze.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsScadenze.Location = New System.Drawing.Point(36, 231)
        Me.txtInsScadenze.Name = "txtInsScadenze"
        Me.txtInsScadenze.Size = New System.Drawing.Size(275, 22)
        Me.txtInsScadenze.TabIndex = 725
        '
        'dgRate
        '
        Me.dgRate.AllowUserToAddRows = False
        Me.dgRate.AllowUserToDeleteRows = False
        Me.dgRate.AllowUserToResizeColumns = False
        Me.dgRate.AllowUserToResizeRows = False
        Me.dgRate.BackgroundColor = System.Drawing.Color.White
        Me.dgRate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRata, Me.IDModPagamento, Me.nGiorniScad, Me.PagFineMese, Me.colDelete})
        Me.dgRate.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgRate.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgRate.Location = New System.Drawing.Point(36, 259)
        Me.dgRate.MultiSelect = False
        Me.dgRate.Name = "dgRate"
        Me.dgRate.RowHeadersVisible = False
        Me.dgRate.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgRate.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgRate.Size = New System.Drawing.Size(275, 224)
        Me.dgRate.TabIndex = 723
        '
        'IDRata
        '
        Me.IDRata.DataPropertyName = "IDRata"
        Me.IDRata.HeaderText = "IDRata"
        Me.IDRata.Name = "IDRata"
        Me.IDRata.ReadOnly = True
        Me.IDRata.Visible = False
        Me.IDRata.Width = 50
        '
        'IDModPagamento
        '
        Me.IDModPagamento.DataPropertyName = "IDModPagamento"
        Me.IDModPagamento.HeaderText = "IDModPag"
        Me.IDModPagamento.Name = "IDModPagamento"
        Me.IDModPagamento.ReadOnly = True
        Me.IDModPagamento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IDModPagamento.Visible = False
        Me.IDModPagamento.Width = 80
        '
        'nGiorniScad
        '
        Me.nGiorniScad.DataPropertyName = "nGiorniScad"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.nGiorniScad.DefaultCellStyle = DataGridViewCellStyle22
        Me.nGiorniScad.HeaderText = "N° giorni"
        Me.nGiorniScad.Name = "nGiorniScad"
        Me.nGiorniScad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PagFineMese
        '
        Me.PagFineMese.DataPropertyName = "PagFineMese"
        Me.PagFineMese.HeaderText = "Fine Mese"
        Me.PagFineMese.Name = "PagFineMese"
        Me.PagFineMese.Width = 80
        '
        'colDelete
        '
        Me.colDelete.HeaderText = "Elimina"
        Me.colDelete.Image = My.Resources.Resources.img_del_in_dg
        Me.colDelete.Name = "colDelete"
        Me.colDelete.ReadOnly = True
        Me.colDelete.Width = 80
        '
        'lblDescrModPag
        '
        Me.lblDescrModPag.AutoSize = True
        Me.lblDescrModPag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrModPag.Location = New System.Drawing.Point(229, 50)
        Me.lblDescrModPag.Name = "lblDescrModPag"
        Me.lblDescrModPag.Size = New System.Drawing.Size(19, 13)
        Me.lblDescrModPag.TabIndex = 722
        Me.lblDescrModPag.Text = "---"
        '
        'btnModPagamento
        '
        Me.btnModPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModPagamento.Image = My.Resources.Resources.w10_search_25px
        Me.btnModPagamento.Location = New System.Drawing.Point(379, 62)
        Me.btnModPagamento.Name = "btnModPagamento"
        Me.btnModPagamento.Size = New System.Drawing.Size(30, 30)
        Me.btnModPagamento.TabIndex = 721
        Me.btnModPagamento.TabStop = False
        Me.btnModPagamento.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(118, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 13)
        Me.Label11.TabIndex = 145
        Me.Label11.Text = "Tipo di pagamento"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(121, 66)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(253, 21)
        Me.cmbTipoPagamento.TabIndex = 144
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Accredito in conto"
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Cassa", "Banca"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(8, 66)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(106, 21)
        Me.cmbAccreditoIn.TabIndex = 9
        '
        'txtID
        '
        Me.txtID.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.Location = New System.Drawing.Point(99, 2)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(62, 22)
        Me.txtID.TabIndex = 123
        Me.txtID.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(8, 23)
        Me.txtDescrizione.MaxLength = 100
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(401, 22)
        Me.txtDescrizione.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnNuovo)
        Me.Panel2.Controls.Add(Me.btnDel)
        Me.Panel2.Controls.Add(Me.btnSeleziona)
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Controls.Add(Me.btnInsert)
        Me.Panel2.Location = New System.Drawing.Point(3, 550)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(905, 44)
        Me.Panel2.TabIndex = 123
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
        Me.btnNuovo.Location = New System.Drawing.Point(499, 3)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 36)
        Me.btnNuovo.TabIndex = 471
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
        Me.btnDel.Location = New System.Drawing.Point(699, 3)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 36)
        Me.btnDel.TabIndex = 473
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnSeleziona
        '
        Me.btnSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSeleziona.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSeleziona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleziona.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleziona.ForeColor = System.Drawing.Color.Black
        Me.btnSeleziona.Image = My.Resources.Resources.w10_checked_32px
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.Location = New System.Drawing.Point(9, 3)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(100, 36)
        Me.btnSeleziona.TabIndex = 475
        Me.btnSeleziona.Text = "Scegli"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.UseVisualStyleBackColor = False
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
        Me.btnEsci.Location = New System.Drawing.Point(799, 3)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 474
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
        Me.btnInsert.Location = New System.Drawing.Point(599, 3)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(100, 36)
        Me.btnInsert.TabIndex = 472
        Me.btnInsert.Text = "Salva"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'dgGrid
        '
        Me.dgGrid.AllowUserToAddRows = False
        Me.dgGrid.AllowUserToResizeRows = False
        Me.dgGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDModPagamento, Me.col_descrizione, Me.col_Predefinito})
        Me.dgGrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgGrid.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgGrid.Location = New System.Drawing.Point(2, 3)
        Me.dgGrid.MultiSelect = False
        Me.dgGrid.Name = "dgGrid"
        Me.dgGrid.ReadOnly = True
        Me.dgGrid.RowHeadersVisible = False
        Me.dgGrid.RowHeadersWidth = 4
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgGrid.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgGrid.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgGrid.RowTemplate.Height = 18
        Me.dgGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgGrid.Size = New System.Drawing.Size(489, 542)
        Me.dgGrid.TabIndex = 122
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDModPagamento"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 2
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "descrizione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDRata"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDRata"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDModPagamento"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDModPag"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "nGiorniScad"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn5.HeaderText = "N° giorni"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_IDModPagamento
        '
        Me.col_IDModPagamento.DataPropertyName = "IDModPagamento"
        Me.col_IDModPagamento.HeaderText = "IDModPagamento"
        Me.col_IDModPagamento.MinimumWidth = 2
        Me.col_IDModPagamento.Name = "col_IDModPagamento"
        Me.col_IDModPagamento.ReadOnly = True
        Me.col_IDModPagamento.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_IDModPagamento.Visible = False
        Me.col_IDModPagamento.Width = 2
        '
        'col_descrizione
        '
        Me.col_descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_descrizione.DataPropertyName = "descrizione"
        Me.col_descrizione.HeaderText = "Descrizione Pagamento"
        Me.col_descrizione.Name = "col_descrizione"
        Me.col_descrizione.ReadOnly = True
        '
        'col_Predefinito
        '
        Me.col_Predefinito.DataPropertyName = "Predefinito"
        Me.col_Predefinito.HeaderText = "Predef."
        Me.col_Predefinito.Name = "col_Predefinito"
        Me.col_Predefinito.ReadOnly = True
        Me.col_Predefinito.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Predefinito.Width = 50
        '
        'Elenco_ModPagamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(913, 598)
        Me.Controls.Add(Me.panInsert)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgGrid)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Elenco_ModPagamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco ModPagamento"
        Me.panInsert.ResumeLayout(False)
        Me.panInsert.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panInsert As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbAccreditoIn As System.Windows.Forms.ComboBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgGrid As System.Windows.Forms.DataGridView
    Friend WithEvents opzPagImmediato As System.Windows.Forms.CheckBox
    Friend WithEvents opzPredefinito As System.Windows.Forms.CheckBox
    Friend WithEvents opzPagaNGIorniDopo As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents btnModPagamento As System.Windows.Forms.Button
    Friend WithEvents lblDescrModPag As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSeleziona As Button
    Friend WithEvents btnNuovo As Button
    Friend WithEvents btnDel As Button
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnInsert As Button
    Friend WithEvents dgRate As DataGridView
    Friend WithEvents Label13 As Label
    Friend WithEvents txtInsScadenze As TextBox
    Friend WithEvents Label115 As Label
    Friend WithEvents btnInsScadenze As Button
    Friend WithEvents txtBancaAzienda As TextBox
    Friend WithEvents txtIDBancaNs As TextBox
    Friend WithEvents btnBanca As Button
    Friend WithEvents lblBancaRifAzienda As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents txtNumGiorniAggiunti As TextBox
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents IDRata As DataGridViewTextBoxColumn
    Friend WithEvents IDModPagamento As DataGridViewTextBoxColumn
    Friend WithEvents nGiorniScad As DataGridViewTextBoxColumn
    Friend WithEvents PagFineMese As DataGridViewCheckBoxColumn
    Friend WithEvents colDelete As DataGridViewImageColumn
    Friend WithEvents lblIban As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lnkCancellaBancaAssociata As LinkLabel
    Friend WithEvents col_IDModPagamento As DataGridViewTextBoxColumn
    Friend WithEvents col_descrizione As DataGridViewTextBoxColumn
    Friend WithEvents col_Predefinito As DataGridViewCheckBoxColumn
End Class
