<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaldoMultiploScadenze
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.opzUscite = New System.Windows.Forms.RadioButton()
        Me.opzEntrate = New System.Windows.Forms.RadioButton()
        Me.chkCalcolaResiduoSuSelezione = New System.Windows.Forms.CheckBox()
        Me.txtImportoPagato = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dteDataPagamento = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroNominativi = New System.Windows.Forms.LinkLabel()
        Me.btnApriNominativi = New System.Windows.Forms.Button()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.btnSaldaScadSelez = New System.Windows.Forms.Button()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBancaAzienda = New System.Windows.Forms.TextBox()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.lblBancaRifAzienda = New System.Windows.Forms.Label()
        Me.panStatoAssegni = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dteDataversAssegni = New System.Windows.Forms.DateTimePicker()
        Me.chkAssegnoIncassato = New System.Windows.Forms.CheckBox()
        Me.panBanca = New System.Windows.Forms.Panel()
        Me.lnkDelBanca = New System.Windows.Forms.LinkLabel()
        Me.lblValIban = New System.Windows.Forms.Label()
        Me.lblIban = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkInsManuale = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgElencoScad = New System.Windows.Forms.DataGridView()
        Me.col_IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Select = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_DataScadenzaRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DescrizioneDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImportoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_StatoPag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_valoreInserito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtTotResiduo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblResiduoPagam = New System.Windows.Forms.Label()
        Me.txtResiduoPagam = New System.Windows.Forms.TextBox()
        Me.txtTotNUovoResiduo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panStatoAssegni.SuspendLayout()
        Me.panBanca.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgElencoScad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1063, 30)
        Me.Label1.TabIndex = 729
        Me.Label1.Text = "SALDO SCADENZE PAGAMENTI PER NOMINATIVO"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.chkCalcolaResiduoSuSelezione)
        Me.Panel2.Controls.Add(Me.txtImportoPagato)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.dteDataPagamento)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.lnkDelFiltroNominativi)
        Me.Panel2.Controls.Add(Me.btnApriNominativi)
        Me.Panel2.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.Panel2.Controls.Add(Me.txtCercaXNominativo)
        Me.Panel2.Location = New System.Drawing.Point(4, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(411, 155)
        Me.Panel2.TabIndex = 1031
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel3.Controls.Add(Me.opzUscite)
        Me.Panel3.Controls.Add(Me.opzEntrate)
        Me.Panel3.Location = New System.Drawing.Point(169, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(237, 21)
        Me.Panel3.TabIndex = 1050
        '
        'opzUscite
        '
        Me.opzUscite.AutoSize = True
        Me.opzUscite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUscite.Location = New System.Drawing.Point(139, 2)
        Me.opzUscite.Name = "opzUscite"
        Me.opzUscite.Size = New System.Drawing.Size(56, 17)
        Me.opzUscite.TabIndex = 1
        Me.opzUscite.Text = "Uscite"
        Me.opzUscite.UseVisualStyleBackColor = True
        '
        'opzEntrate
        '
        Me.opzEntrate.AutoSize = True
        Me.opzEntrate.Checked = True
        Me.opzEntrate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEntrate.Location = New System.Drawing.Point(42, 2)
        Me.opzEntrate.Name = "opzEntrate"
        Me.opzEntrate.Size = New System.Drawing.Size(62, 17)
        Me.opzEntrate.TabIndex = 0
        Me.opzEntrate.TabStop = True
        Me.opzEntrate.Text = "Entrate"
        Me.opzEntrate.UseVisualStyleBackColor = True
        '
        'chkCalcolaResiduoSuSelezione
        '
        Me.chkCalcolaResiduoSuSelezione.AutoSize = True
        Me.chkCalcolaResiduoSuSelezione.BackColor = System.Drawing.SystemColors.Info
        Me.chkCalcolaResiduoSuSelezione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkCalcolaResiduoSuSelezione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalcolaResiduoSuSelezione.Location = New System.Drawing.Point(273, 94)
        Me.chkCalcolaResiduoSuSelezione.Name = "chkCalcolaResiduoSuSelezione"
        Me.chkCalcolaResiduoSuSelezione.Size = New System.Drawing.Size(125, 38)
        Me.chkCalcolaResiduoSuSelezione.TabIndex = 1057
        Me.chkCalcolaResiduoSuSelezione.Text = " Calcola residuo " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "su selezione"
        Me.chkCalcolaResiduoSuSelezione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCalcolaResiduoSuSelezione.UseVisualStyleBackColor = False
        '
        'txtImportoPagato
        '
        Me.txtImportoPagato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtImportoPagato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoPagato.ForeColor = System.Drawing.Color.Black
        Me.txtImportoPagato.Location = New System.Drawing.Point(131, 100)
        Me.txtImportoPagato.Name = "txtImportoPagato"
        Me.txtImportoPagato.Size = New System.Drawing.Size(122, 23)
        Me.txtImportoPagato.TabIndex = 1047
        Me.txtImportoPagato.Text = "0,00"
        Me.txtImportoPagato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 15)
        Me.Label5.TabIndex = 1049
        Me.Label5.Text = "Cliente / Fornitore"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(133, 84)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 1048
        Me.Label18.Text = "Importo pagato"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 13)
        Me.Label4.TabIndex = 1037
        Me.Label4.Text = "Seleziona nominativo"
        '
        'dteDataPagamento
        '
        Me.dteDataPagamento.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataPagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dteDataPagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataPagamento.Location = New System.Drawing.Point(11, 100)
        Me.dteDataPagamento.Name = "dteDataPagamento"
        Me.dteDataPagamento.Size = New System.Drawing.Size(114, 23)
        Me.dteDataPagamento.TabIndex = 1039
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(9, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 13)
        Me.Label16.TabIndex = 1008
        Me.Label16.Text = "Data saldo scadenza"
        '
        'lnkDelFiltroNominativi
        '
        Me.lnkDelFiltroNominativi.AutoSize = True
        Me.lnkDelFiltroNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroNominativi.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroNominativi.Location = New System.Drawing.Point(270, 29)
        Me.lnkDelFiltroNominativi.Name = "lnkDelFiltroNominativi"
        Me.lnkDelFiltroNominativi.Size = New System.Drawing.Size(78, 13)
        Me.lnkDelFiltroNominativi.TabIndex = 1038
        Me.lnkDelFiltroNominativi.TabStop = True
        Me.lnkDelFiltroNominativi.Text = "Rimuovi Filtro"
        '
        'btnApriNominativi
        '
        Me.btnApriNominativi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriNominativi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriNominativi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriNominativi.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriNominativi.Location = New System.Drawing.Point(370, 41)
        Me.btnApriNominativi.Name = "btnApriNominativi"
        Me.btnApriNominativi.Size = New System.Drawing.Size(30, 30)
        Me.btnApriNominativi.TabIndex = 1036
        Me.btnApriNominativi.UseVisualStyleBackColor = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(346, 45)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 1034
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(10, 45)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(337, 22)
        Me.txtCercaXNominativo.TabIndex = 1035
        '
        'btnSaldaScadSelez
        '
        Me.btnSaldaScadSelez.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaldaScadSelez.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaldaScadSelez.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaldaScadSelez.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaldaScadSelez.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaldaScadSelez.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaldaScadSelez.ForeColor = System.Drawing.Color.Black
        Me.btnSaldaScadSelez.Image = My.Resources.Resources.w10_deposit_32px
        Me.btnSaldaScadSelez.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaldaScadSelez.Location = New System.Drawing.Point(810, 2)
        Me.btnSaldaScadSelez.Name = "btnSaldaScadSelez"
        Me.btnSaldaScadSelez.Size = New System.Drawing.Size(134, 39)
        Me.btnSaldaScadSelez.TabIndex = 741
        Me.btnSaldaScadSelez.TabStop = False
        Me.btnSaldaScadSelez.Text = "Salda scadenze " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selezionate"
        Me.btnSaldaScadSelez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaldaScadSelez.UseVisualStyleBackColor = False
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(378, 48)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(27, 22)
        Me.txtIDAnagr.TabIndex = 1033
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(283, 33)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(344, 21)
        Me.cmbTipoPagamento.TabIndex = 1031
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Banca", "Cassa", "Fuori Cassa\Storno Fattura"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(10, 33)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(267, 21)
        Me.cmbAccreditoIn.TabIndex = 1029
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 1030
        Me.Label3.Text = "Accredito In Conto"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(286, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 13)
        Me.Label2.TabIndex = 1032
        Me.Label2.Text = "Tipo di pagamento"
        '
        'txtBancaAzienda
        '
        Me.txtBancaAzienda.AcceptsReturn = True
        Me.txtBancaAzienda.AcceptsTab = True
        Me.txtBancaAzienda.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtBancaAzienda.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBancaAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBancaAzienda.Location = New System.Drawing.Point(3, 21)
        Me.txtBancaAzienda.MaxLength = 3276700
        Me.txtBancaAzienda.Name = "txtBancaAzienda"
        Me.txtBancaAzienda.ReadOnly = True
        Me.txtBancaAzienda.Size = New System.Drawing.Size(349, 23)
        Me.txtBancaAzienda.TabIndex = 1043
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(201, 0)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(35, 20)
        Me.txtIDBancaNs.TabIndex = 1042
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
        Me.btnBanca.Location = New System.Drawing.Point(356, 15)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 1041
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(5, 3)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(157, 13)
        Me.lblBancaRifAzienda.TabIndex = 1040
        Me.lblBancaRifAzienda.Text = "Banca associata alla modalità"
        '
        'panStatoAssegni
        '
        Me.panStatoAssegni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panStatoAssegni.BackColor = System.Drawing.Color.Transparent
        Me.panStatoAssegni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoAssegni.Controls.Add(Me.Label20)
        Me.panStatoAssegni.Controls.Add(Me.dteDataversAssegni)
        Me.panStatoAssegni.Controls.Add(Me.chkAssegnoIncassato)
        Me.panStatoAssegni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panStatoAssegni.Location = New System.Drawing.Point(412, 60)
        Me.panStatoAssegni.Name = "panStatoAssegni"
        Me.panStatoAssegni.Size = New System.Drawing.Size(225, 65)
        Me.panStatoAssegni.TabIndex = 1045
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 670
        Me.Label20.Text = "Data versamento"
        '
        'dteDataversAssegni
        '
        Me.dteDataversAssegni.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataversAssegni.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataversAssegni.Location = New System.Drawing.Point(102, 3)
        Me.dteDataversAssegni.Name = "dteDataversAssegni"
        Me.dteDataversAssegni.Size = New System.Drawing.Size(112, 23)
        Me.dteDataversAssegni.TabIndex = 658
        Me.dteDataversAssegni.TabStop = False
        '
        'chkAssegnoIncassato
        '
        Me.chkAssegnoIncassato.AutoSize = True
        Me.chkAssegnoIncassato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAssegnoIncassato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssegnoIncassato.Location = New System.Drawing.Point(6, 32)
        Me.chkAssegnoIncassato.Name = "chkAssegnoIncassato"
        Me.chkAssegnoIncassato.Size = New System.Drawing.Size(121, 17)
        Me.chkAssegnoIncassato.TabIndex = 640
        Me.chkAssegnoIncassato.TabStop = False
        Me.chkAssegnoIncassato.Text = "Assegno Incassato"
        Me.chkAssegnoIncassato.UseVisualStyleBackColor = True
        '
        'panBanca
        '
        Me.panBanca.BackColor = System.Drawing.Color.Transparent
        Me.panBanca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panBanca.Controls.Add(Me.lnkDelBanca)
        Me.panBanca.Controls.Add(Me.lblValIban)
        Me.panBanca.Controls.Add(Me.lblIban)
        Me.panBanca.Controls.Add(Me.txtBancaAzienda)
        Me.panBanca.Controls.Add(Me.lblBancaRifAzienda)
        Me.panBanca.Controls.Add(Me.btnBanca)
        Me.panBanca.Controls.Add(Me.txtIDBancaNs)
        Me.panBanca.Enabled = False
        Me.panBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panBanca.Location = New System.Drawing.Point(10, 60)
        Me.panBanca.Name = "panBanca"
        Me.panBanca.Size = New System.Drawing.Size(396, 65)
        Me.panBanca.TabIndex = 1046
        '
        'lnkDelBanca
        '
        Me.lnkDelBanca.AutoSize = True
        Me.lnkDelBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDelBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelBanca.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelBanca.Location = New System.Drawing.Point(250, 4)
        Me.lnkDelBanca.Name = "lnkDelBanca"
        Me.lnkDelBanca.Size = New System.Drawing.Size(99, 13)
        Me.lnkDelBanca.TabIndex = 1046
        Me.lnkDelBanca.TabStop = True
        Me.lnkDelBanca.Text = "Rimuovi selezione"
        '
        'lblValIban
        '
        Me.lblValIban.AutoSize = True
        Me.lblValIban.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValIban.Location = New System.Drawing.Point(46, 47)
        Me.lblValIban.Name = "lblValIban"
        Me.lblValIban.Size = New System.Drawing.Size(31, 13)
        Me.lblValIban.TabIndex = 1045
        Me.lblValIban.Text = "------"
        '
        'lblIban
        '
        Me.lblIban.AutoSize = True
        Me.lblIban.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIban.Location = New System.Drawing.Point(7, 47)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(33, 13)
        Me.lblIban.TabIndex = 1044
        Me.lblIban.Text = "Iban:"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.chkInsManuale)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.cmbTipoPagamento)
        Me.Panel4.Controls.Add(Me.cmbAccreditoIn)
        Me.Panel4.Controls.Add(Me.panStatoAssegni)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.panBanca)
        Me.Panel4.Location = New System.Drawing.Point(420, 38)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(647, 155)
        Me.Panel4.TabIndex = 1049
        '
        'chkInsManuale
        '
        Me.chkInsManuale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkInsManuale.AutoSize = True
        Me.chkInsManuale.BackColor = System.Drawing.SystemColors.Info
        Me.chkInsManuale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkInsManuale.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInsManuale.Location = New System.Drawing.Point(469, 129)
        Me.chkInsManuale.Name = "chkInsManuale"
        Me.chkInsManuale.Size = New System.Drawing.Size(168, 21)
        Me.chkInsManuale.TabIndex = 1058
        Me.chkInsManuale.Text = "Inserisci importi manuali"
        Me.chkInsManuale.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Pagamenti"
        '
        'dgElencoScad
        '
        Me.dgElencoScad.AllowUserToAddRows = False
        Me.dgElencoScad.AllowUserToDeleteRows = False
        Me.dgElencoScad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgElencoScad.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoScad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoScad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDPagamento, Me.col_IDDocumento, Me.col_Select, Me.col_DataScadenzaRata, Me.col_DescrizioneDoc, Me.col_ImportoSaldato, Me.col_ImportoResiduo, Me.col_StatoPag, Me.col_valoreInserito})
        Me.dgElencoScad.Location = New System.Drawing.Point(4, 196)
        Me.dgElencoScad.Name = "dgElencoScad"
        Me.dgElencoScad.RowHeadersVisible = False
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Navy
        Me.dgElencoScad.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgElencoScad.Size = New System.Drawing.Size(1063, 320)
        Me.dgElencoScad.TabIndex = 1050
        '
        'col_IDPagamento
        '
        Me.col_IDPagamento.DataPropertyName = "IDPagamento"
        Me.col_IDPagamento.HeaderText = "IDPagamento"
        Me.col_IDPagamento.Name = "col_IDPagamento"
        '
        'col_IDDocumento
        '
        Me.col_IDDocumento.DataPropertyName = "IDDocumento"
        Me.col_IDDocumento.HeaderText = "IDDocumento"
        Me.col_IDDocumento.Name = "col_IDDocumento"
        '
        'col_Select
        '
        Me.col_Select.HeaderText = "Seleziona"
        Me.col_Select.Name = "col_Select"
        Me.col_Select.ReadOnly = True
        Me.col_Select.Visible = False
        Me.col_Select.Width = 60
        '
        'col_DataScadenzaRata
        '
        Me.col_DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.col_DataScadenzaRata.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_DataScadenzaRata.HeaderText = "Data scadenza"
        Me.col_DataScadenzaRata.Name = "col_DataScadenzaRata"
        Me.col_DataScadenzaRata.ReadOnly = True
        '
        'col_DescrizioneDoc
        '
        Me.col_DescrizioneDoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.col_DescrizioneDoc.HeaderText = "Descrizione"
        Me.col_DescrizioneDoc.Name = "col_DescrizioneDoc"
        Me.col_DescrizioneDoc.ReadOnly = True
        '
        'col_ImportoSaldato
        '
        Me.col_ImportoSaldato.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.col_ImportoSaldato.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_ImportoSaldato.HeaderText = "Importo pagato"
        Me.col_ImportoSaldato.Name = "col_ImportoSaldato"
        Me.col_ImportoSaldato.ReadOnly = True
        Me.col_ImportoSaldato.Width = 110
        '
        'col_ImportoResiduo
        '
        Me.col_ImportoResiduo.DataPropertyName = "ImportoResiduo"
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.col_ImportoResiduo.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_ImportoResiduo.HeaderText = "Residuo"
        Me.col_ImportoResiduo.Name = "col_ImportoResiduo"
        Me.col_ImportoResiduo.ReadOnly = True
        '
        'col_StatoPag
        '
        Me.col_StatoPag.HeaderText = "Stato pag."
        Me.col_StatoPag.Name = "col_StatoPag"
        Me.col_StatoPag.ReadOnly = True
        '
        'col_valoreInserito
        '
        DataGridViewCellStyle11.Format = "N2"
        Me.col_valoreInserito.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_valoreInserito.HeaderText = "Valore Inserito"
        Me.col_valoreInserito.Name = "col_valoreInserito"
        Me.col_valoreInserito.ReadOnly = True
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
        Me.btnClose.Location = New System.Drawing.Point(944, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 39)
        Me.btnClose.TabIndex = 739
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnClose)
        Me.Panel5.Controls.Add(Me.btnSaldaScadSelez)
        Me.Panel5.Location = New System.Drawing.Point(4, 577)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1063, 44)
        Me.Panel5.TabIndex = 1052
        '
        'txtTotResiduo
        '
        Me.txtTotResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotResiduo.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotResiduo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotResiduo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotResiduo.Location = New System.Drawing.Point(779, 20)
        Me.txtTotResiduo.Name = "txtTotResiduo"
        Me.txtTotResiduo.ReadOnly = True
        Me.txtTotResiduo.Size = New System.Drawing.Size(122, 23)
        Me.txtTotResiduo.TabIndex = 1053
        Me.txtTotResiduo.Text = "0,00"
        Me.txtTotResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(780, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 1054
        Me.Label6.Text = "Totale residuo"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblResiduoPagam)
        Me.Panel1.Controls.Add(Me.txtResiduoPagam)
        Me.Panel1.Controls.Add(Me.txtTotNUovoResiduo)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtTotResiduo)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(4, 522)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1063, 50)
        Me.Panel1.TabIndex = 1055
        '
        'lblResiduoPagam
        '
        Me.lblResiduoPagam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblResiduoPagam.AutoSize = True
        Me.lblResiduoPagam.BackColor = System.Drawing.Color.Transparent
        Me.lblResiduoPagam.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResiduoPagam.ForeColor = System.Drawing.Color.Black
        Me.lblResiduoPagam.Location = New System.Drawing.Point(625, 4)
        Me.lblResiduoPagam.Name = "lblResiduoPagam"
        Me.lblResiduoPagam.Size = New System.Drawing.Size(119, 13)
        Me.lblResiduoPagam.TabIndex = 1059
        Me.lblResiduoPagam.Text = "Totale residuo pagato"
        Me.lblResiduoPagam.Visible = False
        '
        'txtResiduoPagam
        '
        Me.txtResiduoPagam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResiduoPagam.BackColor = System.Drawing.SystemColors.Window
        Me.txtResiduoPagam.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResiduoPagam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtResiduoPagam.Location = New System.Drawing.Point(628, 20)
        Me.txtResiduoPagam.Name = "txtResiduoPagam"
        Me.txtResiduoPagam.ReadOnly = True
        Me.txtResiduoPagam.Size = New System.Drawing.Size(122, 23)
        Me.txtResiduoPagam.TabIndex = 1058
        Me.txtResiduoPagam.Text = "0,00"
        Me.txtResiduoPagam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtResiduoPagam.Visible = False
        '
        'txtTotNUovoResiduo
        '
        Me.txtTotNUovoResiduo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotNUovoResiduo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotNUovoResiduo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotNUovoResiduo.ForeColor = System.Drawing.Color.Black
        Me.txtTotNUovoResiduo.Location = New System.Drawing.Point(930, 20)
        Me.txtTotNUovoResiduo.Name = "txtTotNUovoResiduo"
        Me.txtTotNUovoResiduo.ReadOnly = True
        Me.txtTotNUovoResiduo.Size = New System.Drawing.Size(122, 23)
        Me.txtTotNUovoResiduo.TabIndex = 1055
        Me.txtTotNUovoResiduo.Text = "0,00"
        Me.txtTotNUovoResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(925, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 13)
        Me.Label7.TabIndex = 1056
        Me.Label7.Text = "Tot. Residuo aggiornato"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDDettPagamento"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDPagamento"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data pagam."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DescrizionePagamento"
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ImportoPagato"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn5.HeaderText = "Importo pagato"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ImportoResiduo"
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tot.Residuo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn7.HeaderText = "Valore Inserito"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'FrmSaldoMultiploScadenze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1072, 623)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.dgElencoScad)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtIDAnagr)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSaldoMultiploScadenze"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saldo scadenze multiplo"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.panStatoAssegni.ResumeLayout(False)
        Me.panStatoAssegni.PerformLayout()
        Me.panBanca.ResumeLayout(False)
        Me.panBanca.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dgElencoScad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents cmbTipoPagamento As ComboBox
    Friend WithEvents cmbAccreditoIn As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lnkDelFiltroNominativi As LinkLabel
    Friend WithEvents btnApriNominativi As Button
    Friend WithEvents btnApriDlgAnagrafica As Button
    Friend WithEvents txtIDAnagr As TextBox
    Friend WithEvents txtCercaXNominativo As TextBox
    Friend WithEvents dteDataPagamento As DateTimePicker
    Friend WithEvents txtBancaAzienda As TextBox
    Friend WithEvents txtIDBancaNs As TextBox
    Friend WithEvents btnBanca As Button
    Friend WithEvents lblBancaRifAzienda As Label
    Friend WithEvents panBanca As Panel
    Friend WithEvents panStatoAssegni As Panel
    Friend WithEvents Label20 As Label
    Friend WithEvents dteDataversAssegni As DateTimePicker
    Friend WithEvents chkAssegnoIncassato As CheckBox
    Friend WithEvents txtImportoPagato As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents dgElencoScad As DataGridView
    Friend WithEvents btnSaldaScadSelez As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents Panel5 As Panel
    Friend WithEvents txtTotResiduo As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblValIban As Label
    Friend WithEvents lblIban As Label
    Friend WithEvents lnkDelBanca As LinkLabel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents opzUscite As RadioButton
    Friend WithEvents opzEntrate As RadioButton
    Friend WithEvents txtTotNUovoResiduo As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents chkCalcolaResiduoSuSelezione As CheckBox
    Friend WithEvents txtResiduoPagam As TextBox
    Friend WithEvents lblResiduoPagam As Label
    Friend WithEvents chkInsManuale As CheckBox
    Friend WithEvents col_IDPagamento As DataGridViewTextBoxColumn
    Friend WithEvents col_IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents col_Select As DataGridViewCheckBoxColumn
    Friend WithEvents col_DataScadenzaRata As DataGridViewTextBoxColumn
    Friend WithEvents col_DescrizioneDoc As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoSaldato As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoResiduo As DataGridViewTextBoxColumn
    Friend WithEvents col_StatoPag As DataGridViewTextBoxColumn
    Friend WithEvents col_valoreInserito As DataGridViewTextBoxColumn
End Class
