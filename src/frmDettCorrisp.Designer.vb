<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDettCorrisp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDettCorrisp))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgPrimaNota = New System.Windows.Forms.DataGridView()
        Me.dteDataOperaz = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDataOperazione = New System.Windows.Forms.MaskedTextBox()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.cmbNsBanca = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPercProvv = New System.Windows.Forms.TextBox()
        Me.btnCancAgente = New System.Windows.Forms.Button()
        Me.txtAgente = New System.Windows.Forms.TextBox()
        Me.btnAgente = New System.Windows.Forms.Button()
        Me.txtIDAgente = New System.Windows.Forms.TextBox()
        Me.lblAgente = New System.Windows.Forms.Label()
        Me.lnkAnnullaAssociazione = New System.Windows.Forms.LinkLabel()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtConto = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotSaldoEntrate = New System.Windows.Forms.TextBox()
        Me.txtSaldoTotale = New System.Windows.Forms.TextBox()
        Me.txtTotSaldoUscite = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.colElimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cmbAliqInDg = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Dettaglio = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Esportato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Agente = New System.Windows.Forms.DataGridViewLinkColumn()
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
        Me.col_IDPrimaNotaContabile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodContropartita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anno_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Operazione_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSociale_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDCodIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoDoc_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Entrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Uscite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccreditoIn_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Tipologia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizionePagamento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDUtente_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoConto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeBanca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDPagamento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDBanca_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Tipodoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAgente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PercProvv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgPrimaNota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgPrimaNota
        '
        Me.dgPrimaNota.AllowUserToAddRows = False
        Me.dgPrimaNota.AllowUserToDeleteRows = False
        Me.dgPrimaNota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.dgPrimaNota.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDPrimaNotaContabile, Me.colElimina, Me.CodContropartita, Me.Anno_, Me.Data_, Me.Operazione_, Me.RagSociale_, Me.cmbAliqInDg, Me.col_IDCodIva, Me.ImportoDoc_, Me.Col_Entrate, Me.Col_Uscite, Me.AccreditoIn_, Me.col_Tipologia, Me.col_TipoConto, Me.DescrizionePagamento_, Me.IDUtente_, Me.IDTipoConto_, Me.NomeBanca, Me.col_IDDocumento, Me.IDPagamento_, Me.IDAnagrafica_, Me.IDBanca_, Me.Dettaglio, Me.Esportato, Me._Tipodoc, Me.ColTipoPagamento, Me.IDAgente, Me.col_PercProvv, Me.Agente})
        Me.dgPrimaNota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgPrimaNota.Location = New System.Drawing.Point(5, 172)
        Me.dgPrimaNota.Name = "dgPrimaNota"
        Me.dgPrimaNota.ReadOnly = True
        Me.dgPrimaNota.RowHeadersVisible = False
        Me.dgPrimaNota.RowHeadersWidth = 4
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgPrimaNota.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgPrimaNota.RowTemplate.Height = 25
        Me.dgPrimaNota.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPrimaNota.Size = New System.Drawing.Size(1033, 225)
        Me.dgPrimaNota.TabIndex = 690
        '
        'dteDataOperaz
        '
        Me.dteDataOperaz.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperaz.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperaz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperaz.Location = New System.Drawing.Point(105, 23)
        Me.dteDataOperaz.Name = "dteDataOperaz"
        Me.dteDataOperaz.Size = New System.Drawing.Size(17, 22)
        Me.dteDataOperaz.TabIndex = 667
        Me.dteDataOperaz.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(13, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 668
        Me.Label16.Text = "Data Operazione:"
        '
        'txtDataOperazione
        '
        Me.txtDataOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataOperazione.Location = New System.Drawing.Point(12, 23)
        Me.txtDataOperazione.Mask = "00/00/0000"
        Me.txtDataOperazione.Name = "txtDataOperazione"
        Me.txtDataOperazione.Size = New System.Drawing.Size(110, 22)
        Me.txtDataOperazione.TabIndex = 1
        Me.txtDataOperazione.ValidatingType = GetType(Date)
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.BackColor = System.Drawing.Color.Lavender
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DisplayMember = "descrizione"
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Cassa", "Banca", "Fuori Cassa\Storno Fattura"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(127, 23)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(380, 21)
        Me.cmbAccreditoIn.TabIndex = 2
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(937, 23)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(28, 22)
        Me.txtIDBancaNs.TabIndex = 652
        Me.txtIDBancaNs.Visible = False
        '
        'cmbNsBanca
        '
        Me.cmbNsBanca.BackColor = System.Drawing.Color.Lavender
        Me.cmbNsBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNsBanca.DisplayMember = "descrizione"
        Me.cmbNsBanca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNsBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNsBanca.FormattingEnabled = True
        Me.cmbNsBanca.Location = New System.Drawing.Point(513, 23)
        Me.cmbNsBanca.Name = "cmbNsBanca"
        Me.cmbNsBanca.Size = New System.Drawing.Size(418, 21)
        Me.cmbNsBanca.TabIndex = 3
        Me.cmbNsBanca.ValueMember = "IDModPagamento"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(513, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 13)
        Me.Label20.TabIndex = 649
        Me.Label20.Text = "Banca Rif. ns Azienda"
        '
        'txtImporto
        '
        Me.txtImporto.AcceptsReturn = True
        Me.txtImporto.AcceptsTab = True
        Me.txtImporto.BackColor = System.Drawing.SystemColors.Window
        Me.txtImporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImporto.Location = New System.Drawing.Point(813, 130)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(118, 22)
        Me.txtImporto.TabIndex = 12
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtPercProvv)
        Me.Panel1.Controls.Add(Me.btnCancAgente)
        Me.Panel1.Controls.Add(Me.txtAgente)
        Me.Panel1.Controls.Add(Me.btnAgente)
        Me.Panel1.Controls.Add(Me.txtIDAgente)
        Me.Panel1.Controls.Add(Me.lblAgente)
        Me.Panel1.Controls.Add(Me.lnkAnnullaAssociazione)
        Me.Panel1.Controls.Add(Me.lblErr)
        Me.Panel1.Controls.Add(Me.txtIDConto)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.btnApriDlgConti)
        Me.Panel1.Controls.Add(Me.btnApriElenco)
        Me.Panel1.Controls.Add(Me.txtDescrizione)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtConto)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.btnAggiungiAlDoc)
        Me.Panel1.Controls.Add(Me.txtIDBancaNs)
        Me.Panel1.Controls.Add(Me.cmbNsBanca)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.dteDataOperaz)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txtDataOperazione)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtImporto)
        Me.Panel1.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbAccreditoIn)
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1033, 163)
        Me.Panel1.TabIndex = 707
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(810, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 1020
        Me.Label1.Text = "% Provv. su Importo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPercProvv
        '
        Me.txtPercProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercProvv.Location = New System.Drawing.Point(813, 76)
        Me.txtPercProvv.Name = "txtPercProvv"
        Me.txtPercProvv.Size = New System.Drawing.Size(118, 22)
        Me.txtPercProvv.TabIndex = 8
        Me.txtPercProvv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCancAgente
        '
        Me.btnCancAgente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCancAgente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancAgente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancAgente.Image = My.Resources.Resources.w10minus_25px
        Me.btnCancAgente.Location = New System.Drawing.Point(940, 70)
        Me.btnCancAgente.Name = "btnCancAgente"
        Me.btnCancAgente.Size = New System.Drawing.Size(32, 30)
        Me.btnCancAgente.TabIndex = 9
        Me.btnCancAgente.TabStop = False
        Me.btnCancAgente.UseVisualStyleBackColor = False
        '
        'txtAgente
        '
        Me.txtAgente.AcceptsReturn = True
        Me.txtAgente.AcceptsTab = True
        Me.txtAgente.BackColor = System.Drawing.Color.White
        Me.txtAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgente.Location = New System.Drawing.Point(513, 76)
        Me.txtAgente.Name = "txtAgente"
        Me.txtAgente.ReadOnly = True
        Me.txtAgente.Size = New System.Drawing.Size(294, 22)
        Me.txtAgente.TabIndex = 7
        '
        'btnAgente
        '
        Me.btnAgente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAgente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgente.ForeColor = System.Drawing.Color.Black
        Me.btnAgente.Image = My.Resources.Resources.w10_search_25px
        Me.btnAgente.Location = New System.Drawing.Point(973, 70)
        Me.btnAgente.Name = "btnAgente"
        Me.btnAgente.Size = New System.Drawing.Size(30, 30)
        Me.btnAgente.TabIndex = 10
        Me.btnAgente.TabStop = False
        Me.btnAgente.UseVisualStyleBackColor = False
        '
        'txtIDAgente
        '
        Me.txtIDAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAgente.Location = New System.Drawing.Point(721, 50)
        Me.txtIDAgente.Name = "txtIDAgente"
        Me.txtIDAgente.Size = New System.Drawing.Size(74, 22)
        Me.txtIDAgente.TabIndex = 1017
        Me.txtIDAgente.Visible = False
        '
        'lblAgente
        '
        Me.lblAgente.AutoSize = True
        Me.lblAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgente.Location = New System.Drawing.Point(517, 60)
        Me.lblAgente.Name = "lblAgente"
        Me.lblAgente.Size = New System.Drawing.Size(47, 13)
        Me.lblAgente.TabIndex = 1016
        Me.lblAgente.Text = "Agente:"
        Me.lblAgente.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkAnnullaAssociazione
        '
        Me.lnkAnnullaAssociazione.AutoSize = True
        Me.lnkAnnullaAssociazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAnnullaAssociazione.Location = New System.Drawing.Point(342, 59)
        Me.lnkAnnullaAssociazione.Name = "lnkAnnullaAssociazione"
        Me.lnkAnnullaAssociazione.Size = New System.Drawing.Size(115, 13)
        Me.lnkAnnullaAssociazione.TabIndex = 1013
        Me.lnkAnnullaAssociazione.TabStop = True
        Me.lnkAnnullaAssociazione.Text = "Annulla associazione"
        Me.lnkAnnullaAssociazione.Visible = False
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Maroon
        Me.lblErr.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErr.ForeColor = System.Drawing.Color.White
        Me.lblErr.Location = New System.Drawing.Point(130, 97)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(114, 17)
        Me.lblErr.TabIndex = 1012
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(475, 46)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(21, 22)
        Me.txtIDConto.TabIndex = 1011
        Me.txtIDConto.Visible = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(11, 97)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(110, 15)
        Me.Label101.TabIndex = 1010
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(454, 74)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 1009
        Me.btnApriDlgConti.Text = "v"
        Me.btnApriDlgConti.UseVisualStyleBackColor = True
        '
        'btnApriElenco
        '
        Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco.Image = CType(resources.GetObject("btnApriElenco.Image"), System.Drawing.Image)
        Me.btnApriElenco.Location = New System.Drawing.Point(475, 70)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 6
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(127, 74)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ReadOnly = True
        Me.txtDescrizione.Size = New System.Drawing.Size(346, 22)
        Me.txtDescrizione.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(134, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 1006
        Me.Label22.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtConto.Location = New System.Drawing.Point(11, 74)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Size = New System.Drawing.Size(110, 22)
        Me.txtConto.TabIndex = 4
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(14, 59)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 1004
        Me.Label24.Text = "Conto"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(936, 104)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(48, 13)
        Me.Label95.TabIndex = 1003
        Me.Label95.Text = "Inserisci"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiAlDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiAlDoc.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(937, 120)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(45, 35)
        Me.btnAggiungiAlDoc.TabIndex = 13
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(134, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 714
        Me.Label6.Text = "Tipo Movimento "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(511, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 712
        Me.Label5.Text = "Aliquota Iva"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.BackColor = System.Drawing.Color.Lavender
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(514, 130)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(293, 21)
        Me.cmbCodiceIVA.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(810, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 710
        Me.Label4.Text = "Importo"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(325, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 711
        Me.Label2.Text = "Entrate"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(473, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 713
        Me.Label3.Text = "Uscite"
        '
        'txtTotSaldoEntrate
        '
        Me.txtTotSaldoEntrate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotSaldoEntrate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotSaldoEntrate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldoEntrate.ForeColor = System.Drawing.Color.Blue
        Me.txtTotSaldoEntrate.Location = New System.Drawing.Point(328, 18)
        Me.txtTotSaldoEntrate.Name = "txtTotSaldoEntrate"
        Me.txtTotSaldoEntrate.ReadOnly = True
        Me.txtTotSaldoEntrate.Size = New System.Drawing.Size(128, 25)
        Me.txtTotSaldoEntrate.TabIndex = 712
        Me.txtTotSaldoEntrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaldoTotale
        '
        Me.txtSaldoTotale.AcceptsReturn = True
        Me.txtSaldoTotale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSaldoTotale.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoTotale.ForeColor = System.Drawing.Color.Blue
        Me.txtSaldoTotale.Location = New System.Drawing.Point(624, 18)
        Me.txtSaldoTotale.Name = "txtSaldoTotale"
        Me.txtSaldoTotale.ReadOnly = True
        Me.txtSaldoTotale.Size = New System.Drawing.Size(128, 25)
        Me.txtSaldoTotale.TabIndex = 710
        Me.txtSaldoTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSaldoUscite
        '
        Me.txtTotSaldoUscite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotSaldoUscite.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotSaldoUscite.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldoUscite.ForeColor = System.Drawing.Color.Blue
        Me.txtTotSaldoUscite.Location = New System.Drawing.Point(476, 18)
        Me.txtTotSaldoUscite.Name = "txtTotSaldoUscite"
        Me.txtTotSaldoUscite.ReadOnly = True
        Me.txtTotSaldoUscite.Size = New System.Drawing.Size(128, 25)
        Me.txtTotSaldoUscite.TabIndex = 714
        Me.txtTotSaldoUscite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(621, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 709
        Me.Label7.Text = "Totale"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnChiudi)
        Me.Panel3.Controls.Add(Me.txtSaldoTotale)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtTotSaldoEntrate)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.txtTotSaldoUscite)
        Me.Panel3.Location = New System.Drawing.Point(5, 400)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1033, 50)
        Me.Panel3.TabIndex = 725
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
        Me.btnChiudi.Location = New System.Drawing.Point(913, 5)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 889
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'colElimina
        '
        Me.colElimina.HeaderText = "Elimina"
        Me.colElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.colElimina.Name = "colElimina"
        Me.colElimina.ReadOnly = True
        Me.colElimina.Width = 60
        '
        'cmbAliqInDg
        '
        Me.cmbAliqInDg.DataPropertyName = "IDCodiceIva"
        Me.cmbAliqInDg.HeaderText = "AliqIva"
        Me.cmbAliqInDg.Name = "cmbAliqInDg"
        Me.cmbAliqInDg.ReadOnly = True
        '
        'Dettaglio
        '
        Me.Dettaglio.HeaderText = "Dettaglio"
        Me.Dettaglio.Name = "Dettaglio"
        Me.Dettaglio.ReadOnly = True
        Me.Dettaglio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dettaglio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Dettaglio.Text = "Dettaglio"
        Me.Dettaglio.ToolTipText = "Dettaglio"
        Me.Dettaglio.UseColumnTextForButtonValue = True
        Me.Dettaglio.Visible = False
        '
        'Esportato
        '
        Me.Esportato.DataPropertyName = "Esportato"
        Me.Esportato.HeaderText = "Esportato"
        Me.Esportato.Name = "Esportato"
        Me.Esportato.ReadOnly = True
        Me.Esportato.Visible = False
        '
        'Agente
        '
        Me.Agente.DataPropertyName = "Agente"
        Me.Agente.HeaderText = "Agente"
        Me.Agente.Name = "Agente"
        Me.Agente.ReadOnly = True
        Me.Agente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Agente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Agente.Text = "Agente"
        Me.Agente.ToolTipText = "Agente"
        Me.Agente.Width = 150
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDPrimaNotaContabile"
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
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Operazione"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Operazione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 230
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Rag. Sociale"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Entrate"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn6.HeaderText = "ENTRATE"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Uscite"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn7.HeaderText = "USCITE"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn8.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Tipologia"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TipoConto"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "TipoConto"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "DescrizionePagamento"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 140
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "IDUtente"
        Me.DataGridViewTextBoxColumn12.HeaderText = "IDUtente"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "IDTipoConto"
        Me.DataGridViewTextBoxColumn13.HeaderText = "IDVoceContabile"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "NomeBanca"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Nome Banca"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 150
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn15.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IDPagamento"
        Me.DataGridViewTextBoxColumn16.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn17.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDBanca"
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDBanca"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "TipoDocumento"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Tipodocumento"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "TipoPagamento"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "TipoPagamento"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "TipoPagamento"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "TipoPagamento"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "IDAgente"
        Me.DataGridViewTextBoxColumn24.HeaderText = "IDAgente"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "PercProvv"
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn25.HeaderText = "Agente"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 150
        '
        'col_IDPrimaNotaContabile
        '
        Me.col_IDPrimaNotaContabile.DataPropertyName = "IDPrimaNotaContabile"
        Me.col_IDPrimaNotaContabile.HeaderText = "IDPrimaNotaContabile"
        Me.col_IDPrimaNotaContabile.Name = "col_IDPrimaNotaContabile"
        Me.col_IDPrimaNotaContabile.ReadOnly = True
        Me.col_IDPrimaNotaContabile.Visible = False
        '
        'CodContropartita
        '
        Me.CodContropartita.DataPropertyName = "CodContropartita"
        Me.CodContropartita.HeaderText = "CodContropartita"
        Me.CodContropartita.Name = "CodContropartita"
        Me.CodContropartita.ReadOnly = True
        Me.CodContropartita.Visible = False
        '
        'Anno_
        '
        Me.Anno_.DataPropertyName = "Anno"
        Me.Anno_.HeaderText = "Anno"
        Me.Anno_.Name = "Anno_"
        Me.Anno_.ReadOnly = True
        Me.Anno_.Visible = False
        '
        'Data_
        '
        Me.Data_.DataPropertyName = "Data"
        Me.Data_.HeaderText = "Data"
        Me.Data_.Name = "Data_"
        Me.Data_.ReadOnly = True
        Me.Data_.Visible = False
        Me.Data_.Width = 70
        '
        'Operazione_
        '
        Me.Operazione_.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Operazione_.DataPropertyName = "Operazione"
        Me.Operazione_.HeaderText = "Operazione"
        Me.Operazione_.Name = "Operazione_"
        Me.Operazione_.ReadOnly = True
        Me.Operazione_.Width = 230
        '
        'RagSociale_
        '
        Me.RagSociale_.DataPropertyName = "RagSociale_Nominativo"
        Me.RagSociale_.HeaderText = "Rag. Sociale"
        Me.RagSociale_.Name = "RagSociale_"
        Me.RagSociale_.ReadOnly = True
        Me.RagSociale_.Visible = False
        Me.RagSociale_.Width = 150
        '
        'col_IDCodIva
        '
        Me.col_IDCodIva.DataPropertyName = "IDCodiceIva"
        Me.col_IDCodIva.HeaderText = "IDCodiceIva"
        Me.col_IDCodIva.Name = "col_IDCodIva"
        Me.col_IDCodIva.ReadOnly = True
        Me.col_IDCodIva.Visible = False
        '
        'ImportoDoc_
        '
        Me.ImportoDoc_.DataPropertyName = "ImportoDoc"
        Me.ImportoDoc_.HeaderText = "Importo"
        Me.ImportoDoc_.Name = "ImportoDoc_"
        Me.ImportoDoc_.ReadOnly = True
        Me.ImportoDoc_.Visible = False
        '
        'Col_Entrate
        '
        Me.Col_Entrate.DataPropertyName = "Entrate"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Green
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.Col_Entrate.DefaultCellStyle = DataGridViewCellStyle19
        Me.Col_Entrate.HeaderText = "ENTRATE"
        Me.Col_Entrate.Name = "Col_Entrate"
        Me.Col_Entrate.ReadOnly = True
        Me.Col_Entrate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_Entrate.Width = 65
        '
        'Col_Uscite
        '
        Me.Col_Uscite.DataPropertyName = "Uscite"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        Me.Col_Uscite.DefaultCellStyle = DataGridViewCellStyle20
        Me.Col_Uscite.HeaderText = "USCITE"
        Me.Col_Uscite.Name = "Col_Uscite"
        Me.Col_Uscite.ReadOnly = True
        Me.Col_Uscite.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_Uscite.Width = 65
        '
        'AccreditoIn_
        '
        Me.AccreditoIn_.DataPropertyName = "AccreditoIn"
        Me.AccreditoIn_.HeaderText = "Accredito In"
        Me.AccreditoIn_.Name = "AccreditoIn_"
        Me.AccreditoIn_.ReadOnly = True
        Me.AccreditoIn_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'col_Tipologia
        '
        Me.col_Tipologia.DataPropertyName = "Tipologia"
        Me.col_Tipologia.HeaderText = "Tipologia"
        Me.col_Tipologia.Name = "col_Tipologia"
        Me.col_Tipologia.ReadOnly = True
        '
        'col_TipoConto
        '
        Me.col_TipoConto.DataPropertyName = "TipoConto"
        Me.col_TipoConto.HeaderText = "TipoConto"
        Me.col_TipoConto.Name = "col_TipoConto"
        Me.col_TipoConto.ReadOnly = True
        Me.col_TipoConto.Visible = False
        '
        'DescrizionePagamento_
        '
        Me.DescrizionePagamento_.DataPropertyName = "DescrizionePagamento"
        Me.DescrizionePagamento_.HeaderText = "Descrizione Pagamento"
        Me.DescrizionePagamento_.Name = "DescrizionePagamento_"
        Me.DescrizionePagamento_.ReadOnly = True
        Me.DescrizionePagamento_.Visible = False
        Me.DescrizionePagamento_.Width = 140
        '
        'IDUtente_
        '
        Me.IDUtente_.DataPropertyName = "IDUtente"
        Me.IDUtente_.HeaderText = "IDUtente"
        Me.IDUtente_.Name = "IDUtente_"
        Me.IDUtente_.ReadOnly = True
        Me.IDUtente_.Visible = False
        Me.IDUtente_.Width = 80
        '
        'IDTipoConto_
        '
        Me.IDTipoConto_.DataPropertyName = "IDTipoConto"
        Me.IDTipoConto_.HeaderText = "IDVoceContabile"
        Me.IDTipoConto_.Name = "IDTipoConto_"
        Me.IDTipoConto_.ReadOnly = True
        Me.IDTipoConto_.Visible = False
        Me.IDTipoConto_.Width = 80
        '
        'NomeBanca
        '
        Me.NomeBanca.DataPropertyName = "NomeBanca"
        Me.NomeBanca.HeaderText = "Nome Banca"
        Me.NomeBanca.Name = "NomeBanca"
        Me.NomeBanca.ReadOnly = True
        Me.NomeBanca.Width = 150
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
        'IDPagamento_
        '
        Me.IDPagamento_.DataPropertyName = "IDPagamento"
        Me.IDPagamento_.HeaderText = "IDPagamento"
        Me.IDPagamento_.Name = "IDPagamento_"
        Me.IDPagamento_.ReadOnly = True
        Me.IDPagamento_.Visible = False
        '
        'IDAnagrafica_
        '
        Me.IDAnagrafica_.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica_.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica_.Name = "IDAnagrafica_"
        Me.IDAnagrafica_.ReadOnly = True
        Me.IDAnagrafica_.Visible = False
        '
        'IDBanca_
        '
        Me.IDBanca_.DataPropertyName = "IDBanca"
        Me.IDBanca_.HeaderText = "IDBanca"
        Me.IDBanca_.Name = "IDBanca_"
        Me.IDBanca_.ReadOnly = True
        Me.IDBanca_.Visible = False
        '
        '_Tipodoc
        '
        Me._Tipodoc.DataPropertyName = "TipoDocumento"
        Me._Tipodoc.HeaderText = "Tipodocumento"
        Me._Tipodoc.Name = "_Tipodoc"
        Me._Tipodoc.ReadOnly = True
        Me._Tipodoc.Visible = False
        '
        'ColTipoPagamento
        '
        Me.ColTipoPagamento.DataPropertyName = "TipoPagamento"
        Me.ColTipoPagamento.HeaderText = "Tipo Pagamento"
        Me.ColTipoPagamento.Name = "ColTipoPagamento"
        Me.ColTipoPagamento.ReadOnly = True
        Me.ColTipoPagamento.Visible = False
        '
        'IDAgente
        '
        Me.IDAgente.DataPropertyName = "IDAgente"
        Me.IDAgente.HeaderText = "IDAgente"
        Me.IDAgente.Name = "IDAgente"
        Me.IDAgente.ReadOnly = True
        Me.IDAgente.Visible = False
        '
        'col_PercProvv
        '
        Me.col_PercProvv.DataPropertyName = "PercProvv"
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = "0"
        Me.col_PercProvv.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_PercProvv.HeaderText = "% Provv"
        Me.col_PercProvv.Name = "col_PercProvv"
        Me.col_PercProvv.ReadOnly = True
        Me.col_PercProvv.Width = 80
        '
        'frmDettCorrisp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1043, 455)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgPrimaNota)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDettCorrisp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Corrispettivi"
        CType(Me.dgPrimaNota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgPrimaNota As DataGridView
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
    Friend WithEvents dteDataOperaz As DateTimePicker
    Friend WithEvents Label16 As Label
    Friend WithEvents txtDataOperazione As MaskedTextBox
    Friend WithEvents cmbAccreditoIn As ComboBox
    Friend WithEvents txtIDBancaNs As TextBox
    Friend WithEvents cmbNsBanca As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtImporto As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtTotSaldoEntrate As TextBox
    Friend WithEvents txtSaldoTotale As TextBox
    Friend WithEvents txtTotSaldoUscite As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label95 As Label
    Friend WithEvents btnAggiungiAlDoc As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents lnkAnnullaAssociazione As LinkLabel
    Friend WithEvents lblErr As Label
    Friend WithEvents txtIDConto As TextBox
    Friend WithEvents Label101 As Label
    Friend WithEvents btnApriDlgConti As Button
    Friend WithEvents btnApriElenco As Button
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtConto As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents btnCancAgente As Button
    Friend WithEvents txtAgente As TextBox
    Friend WithEvents btnAgente As Button
    Friend WithEvents txtIDAgente As TextBox
    Friend WithEvents lblAgente As Label
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPercProvv As TextBox
    Friend WithEvents col_IDPrimaNotaContabile As DataGridViewTextBoxColumn
    Friend WithEvents colElimina As DataGridViewImageColumn
    Friend WithEvents CodContropartita As DataGridViewTextBoxColumn
    Friend WithEvents Anno_ As DataGridViewTextBoxColumn
    Friend WithEvents Data_ As DataGridViewTextBoxColumn
    Friend WithEvents Operazione_ As DataGridViewTextBoxColumn
    Friend WithEvents RagSociale_ As DataGridViewTextBoxColumn
    Friend WithEvents cmbAliqInDg As DataGridViewComboBoxColumn
    Friend WithEvents col_IDCodIva As DataGridViewTextBoxColumn
    Friend WithEvents ImportoDoc_ As DataGridViewTextBoxColumn
    Friend WithEvents Col_Entrate As DataGridViewTextBoxColumn
    Friend WithEvents Col_Uscite As DataGridViewTextBoxColumn
    Friend WithEvents AccreditoIn_ As DataGridViewTextBoxColumn
    Friend WithEvents col_Tipologia As DataGridViewTextBoxColumn
    Friend WithEvents col_TipoConto As DataGridViewTextBoxColumn
    Friend WithEvents DescrizionePagamento_ As DataGridViewTextBoxColumn
    Friend WithEvents IDUtente_ As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoConto_ As DataGridViewTextBoxColumn
    Friend WithEvents NomeBanca As DataGridViewTextBoxColumn
    Friend WithEvents col_IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents IDPagamento_ As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica_ As DataGridViewTextBoxColumn
    Friend WithEvents IDBanca_ As DataGridViewTextBoxColumn
    Friend WithEvents Dettaglio As DataGridViewButtonColumn
    Friend WithEvents Esportato As DataGridViewCheckBoxColumn
    Friend WithEvents _Tipodoc As DataGridViewTextBoxColumn
    Friend WithEvents ColTipoPagamento As DataGridViewTextBoxColumn
    Friend WithEvents IDAgente As DataGridViewTextBoxColumn
    Friend WithEvents col_PercProvv As DataGridViewTextBoxColumn
    Friend WithEvents Agente As DataGridViewLinkColumn
End Class
