<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEsportaRIBA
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
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEsportaRIBA))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtProgressivoRicevuta = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dteDataCreazione = New System.Windows.Forms.DateTimePicker()
        Me.lnk_PulisciRicercaAnagrafica = New System.Windows.Forms.LinkLabel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.opzSaldateENonSaldate = New System.Windows.Forms.RadioButton()
        Me.opzDaSaldare = New System.Windows.Forms.RadioButton()
        Me.opzSaldate = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lnkAnnullaBanca = New System.Windows.Forms.LinkLabel()
        Me.cmbNsBanca = New System.Windows.Forms.ComboBox()
        Me.lblBancaRifAzienda = New System.Windows.Forms.Label()
        Me.opzDaDepositare = New System.Windows.Forms.RadioButton()
        Me.opzDepositate = New System.Windows.Forms.RadioButton()
        Me.opzDateScadenza = New System.Windows.Forms.RadioButton()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.dgRiba = New System.Windows.Forms.DataGridView()
        Me.IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenzaRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RibaEmessa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrBancaAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneNominativo = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ABI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Indirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cap = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Città = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Provincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbRichiestaEsito = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbStampaAvviso = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbTipoDocPerDebitore = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnVIsPercorso = New System.Windows.Forms.Button()
        Me.btnEmettiRiba = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnImpostazioni = New System.Windows.Forms.Button()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.panAnagrafica = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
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
        Me.IdDisposizioneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdRigaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenzaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AbiClienteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CabClienteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoCodiceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceDebitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDebitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscaleDebitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndirizzoDebitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CapDebitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalitaDebitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SiglaProvinciaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDocumentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDocumentoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroRicevutaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocDebitoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RichiestaEsitoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StampaAvvisoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChiaveControlloDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgRiba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.panAnagrafica.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtProgressivoRicevuta
        '
        Me.txtProgressivoRicevuta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtProgressivoRicevuta.BackColor = System.Drawing.SystemColors.Window
        Me.txtProgressivoRicevuta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProgressivoRicevuta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtProgressivoRicevuta.Location = New System.Drawing.Point(88, 21)
        Me.txtProgressivoRicevuta.Name = "txtProgressivoRicevuta"
        Me.txtProgressivoRicevuta.ReadOnly = True
        Me.txtProgressivoRicevuta.Size = New System.Drawing.Size(85, 25)
        Me.txtProgressivoRicevuta.TabIndex = 728
        Me.txtProgressivoRicevuta.TabStop = False
        Me.txtProgressivoRicevuta.Text = "0"
        Me.txtProgressivoRicevuta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(84, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 13)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Progress. ricevuta"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(181, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Data creazione"
        '
        'dteDataCreazione
        '
        Me.dteDataCreazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dteDataCreazione.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataCreazione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataCreazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataCreazione.Location = New System.Drawing.Point(179, 21)
        Me.dteDataCreazione.Name = "dteDataCreazione"
        Me.dteDataCreazione.Size = New System.Drawing.Size(111, 25)
        Me.dteDataCreazione.TabIndex = 54
        '
        'lnk_PulisciRicercaAnagrafica
        '
        Me.lnk_PulisciRicercaAnagrafica.AutoSize = True
        Me.lnk_PulisciRicercaAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_PulisciRicercaAnagrafica.Location = New System.Drawing.Point(166, 28)
        Me.lnk_PulisciRicercaAnagrafica.Name = "lnk_PulisciRicercaAnagrafica"
        Me.lnk_PulisciRicercaAnagrafica.Size = New System.Drawing.Size(76, 13)
        Me.lnk_PulisciRicercaAnagrafica.TabIndex = 732
        Me.lnk_PulisciRicercaAnagrafica.TabStop = True
        Me.lnk_PulisciRicercaAnagrafica.Text = "Rimuovi filtro"
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(229, 45)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(3, 45)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(245, 22)
        Me.txtCercaXNominativo.TabIndex = 711
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAnagr.Location = New System.Drawing.Point(250, 15)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(27, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'opzSaldateENonSaldate
        '
        Me.opzSaldateENonSaldate.AutoSize = True
        Me.opzSaldateENonSaldate.BackColor = System.Drawing.Color.Transparent
        Me.opzSaldateENonSaldate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldateENonSaldate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSaldateENonSaldate.ForeColor = System.Drawing.Color.Black
        Me.opzSaldateENonSaldate.Location = New System.Drawing.Point(219, 35)
        Me.opzSaldateENonSaldate.Name = "opzSaldateENonSaldate"
        Me.opzSaldateENonSaldate.Size = New System.Drawing.Size(52, 17)
        Me.opzSaldateENonSaldate.TabIndex = 568
        Me.opzSaldateENonSaldate.Text = "Tutte"
        Me.opzSaldateENonSaldate.UseVisualStyleBackColor = False
        '
        'opzDaSaldare
        '
        Me.opzDaSaldare.AutoSize = True
        Me.opzDaSaldare.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzDaSaldare.Checked = True
        Me.opzDaSaldare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDaSaldare.ForeColor = System.Drawing.Color.White
        Me.opzDaSaldare.Location = New System.Drawing.Point(7, 35)
        Me.opzDaSaldare.Name = "opzDaSaldare"
        Me.opzDaSaldare.Size = New System.Drawing.Size(105, 17)
        Me.opzDaSaldare.TabIndex = 566
        Me.opzDaSaldare.TabStop = True
        Me.opzDaSaldare.Text = "Solo da Saldare"
        Me.opzDaSaldare.UseVisualStyleBackColor = False
        '
        'opzSaldate
        '
        Me.opzSaldate.AutoSize = True
        Me.opzSaldate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSaldate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSaldate.ForeColor = System.Drawing.Color.Black
        Me.opzSaldate.Location = New System.Drawing.Point(121, 35)
        Me.opzSaldate.Name = "opzSaldate"
        Me.opzSaldate.Size = New System.Drawing.Size(89, 17)
        Me.opzSaldate.TabIndex = 567
        Me.opzSaldate.Text = "Solo Saldate"
        Me.opzSaldate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(6, 499)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(285, 107)
        Me.Label1.TabIndex = 726
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lnkAnnullaBanca
        '
        Me.lnkAnnullaBanca.AutoSize = True
        Me.lnkAnnullaBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAnnullaBanca.Location = New System.Drawing.Point(166, 29)
        Me.lnkAnnullaBanca.Name = "lnkAnnullaBanca"
        Me.lnkAnnullaBanca.Size = New System.Drawing.Size(76, 13)
        Me.lnkAnnullaBanca.TabIndex = 730
        Me.lnkAnnullaBanca.TabStop = True
        Me.lnkAnnullaBanca.Text = "Rimuovi filtro"
        '
        'cmbNsBanca
        '
        Me.cmbNsBanca.BackColor = System.Drawing.Color.Lavender
        Me.cmbNsBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNsBanca.DisplayMember = "descrizione"
        Me.cmbNsBanca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNsBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNsBanca.FormattingEnabled = True
        Me.cmbNsBanca.Location = New System.Drawing.Point(3, 47)
        Me.cmbNsBanca.Name = "cmbNsBanca"
        Me.cmbNsBanca.Size = New System.Drawing.Size(245, 21)
        Me.cmbNsBanca.TabIndex = 727
        Me.cmbNsBanca.ValueMember = "IDModPagamento"
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(5, 30)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(116, 13)
        Me.lblBancaRifAzienda.TabIndex = 726
        Me.lblBancaRifAzienda.Text = "Banca Rif. ns Azienda"
        '
        'opzDaDepositare
        '
        Me.opzDaDepositare.AutoSize = True
        Me.opzDaDepositare.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzDaDepositare.Checked = True
        Me.opzDaDepositare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDaDepositare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDaDepositare.ForeColor = System.Drawing.Color.White
        Me.opzDaDepositare.Location = New System.Drawing.Point(7, 35)
        Me.opzDaDepositare.Name = "opzDaDepositare"
        Me.opzDaDepositare.Size = New System.Drawing.Size(125, 17)
        Me.opzDaDepositare.TabIndex = 566
        Me.opzDaDepositare.TabStop = True
        Me.opzDaDepositare.Text = "Solo da  depositare"
        Me.opzDaDepositare.UseVisualStyleBackColor = False
        '
        'opzDepositate
        '
        Me.opzDepositate.AutoSize = True
        Me.opzDepositate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDepositate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDepositate.ForeColor = System.Drawing.Color.Black
        Me.opzDepositate.Location = New System.Drawing.Point(144, 35)
        Me.opzDepositate.Name = "opzDepositate"
        Me.opzDepositate.Size = New System.Drawing.Size(106, 17)
        Me.opzDepositate.TabIndex = 567
        Me.opzDepositate.Text = "Solo depositate"
        Me.opzDepositate.UseVisualStyleBackColor = True
        '
        'opzDateScadenza
        '
        Me.opzDateScadenza.AutoSize = True
        Me.opzDateScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDateScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDateScadenza.ForeColor = System.Drawing.Color.Black
        Me.opzDateScadenza.Location = New System.Drawing.Point(4, 55)
        Me.opzDateScadenza.Name = "opzDateScadenza"
        Me.opzDateScadenza.Size = New System.Drawing.Size(100, 17)
        Me.opzDateScadenza.TabIndex = 568
        Me.opzDateScadenza.Text = "Date Scadenza"
        Me.opzDateScadenza.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Yellow
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(4, 72)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(258, 18)
        Me.lblDate.TabIndex = 575
        Me.lblDate.Text = "dal 00/00/0000 al 00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDate.Visible = False
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzAdOggi.Checked = True
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.Color.White
        Me.opzAdOggi.Location = New System.Drawing.Point(4, 29)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(68, 17)
        Me.opzAdOggi.TabIndex = 501
        Me.opzAdOggi.TabStop = True
        Me.opzAdOggi.Text = "Ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.ForeColor = System.Drawing.Color.Black
        Me.opzDate.Location = New System.Drawing.Point(144, 55)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(112, 17)
        Me.opzDate.TabIndex = 499
        Me.opzDate.Text = "Date Documento"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdinaPer.ForeColor = System.Drawing.Color.Black
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Scadenza", "Data Documento", "Rag. Sociale / Nominativo"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(3, 33)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(248, 21)
        Me.cmbOrdinaPer.TabIndex = 722
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'dgRiba
        '
        Me.dgRiba.AllowUserToAddRows = False
        Me.dgRiba.AllowUserToDeleteRows = False
        Me.dgRiba.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgRiba.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgRiba.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRiba.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDPagamento, Me.TipoPagamento, Me.DataScadenzaRata, Me.ImportoRata, Me.DescrizioneDoc, Me.ImportoDocumento, Me.RibaEmessa, Me.IDBancaAzienda, Me.DescrBancaAzienda, Me.IDAnagrafica, Me.DescrizioneNominativo, Me.ABI, Me.CAB, Me.CCNum, Me.Piva, Me.Indirizzo, Me.Cap, Me.Città, Me.Provincia, Me.TipoDocumento, Me.IDDocumento})
        Me.dgRiba.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgRiba.Location = New System.Drawing.Point(295, 6)
        Me.dgRiba.Name = "dgRiba"
        Me.dgRiba.ReadOnly = True
        Me.dgRiba.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgRiba.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRiba.Size = New System.Drawing.Size(785, 500)
        Me.dgRiba.TabIndex = 0
        '
        'IDPagamento
        '
        Me.IDPagamento.DataPropertyName = "IDPagamento"
        Me.IDPagamento.HeaderText = "IDPagamento"
        Me.IDPagamento.Name = "IDPagamento"
        Me.IDPagamento.ReadOnly = True
        Me.IDPagamento.Visible = False
        '
        'TipoPagamento
        '
        Me.TipoPagamento.DataPropertyName = "TipoPagamento"
        Me.TipoPagamento.HeaderText = "Tipo Pagamento"
        Me.TipoPagamento.Name = "TipoPagamento"
        Me.TipoPagamento.ReadOnly = True
        Me.TipoPagamento.Visible = False
        '
        'DataScadenzaRata
        '
        Me.DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataScadenzaRata.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataScadenzaRata.HeaderText = "Data Scadenza"
        Me.DataScadenzaRata.Name = "DataScadenzaRata"
        Me.DataScadenzaRata.ReadOnly = True
        Me.DataScadenzaRata.Width = 80
        '
        'ImportoRata
        '
        Me.ImportoRata.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ImportoRata.DefaultCellStyle = DataGridViewCellStyle2
        Me.ImportoRata.HeaderText = "Importo Rata"
        Me.ImportoRata.Name = "ImportoRata"
        Me.ImportoRata.ReadOnly = True
        '
        'DescrizioneDoc
        '
        Me.DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.DescrizioneDoc.HeaderText = "Descrizione Doc"
        Me.DescrizioneDoc.Name = "DescrizioneDoc"
        Me.DescrizioneDoc.ReadOnly = True
        Me.DescrizioneDoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescrizioneDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DescrizioneDoc.Width = 200
        '
        'ImportoDocumento
        '
        Me.ImportoDocumento.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ImportoDocumento.DefaultCellStyle = DataGridViewCellStyle3
        Me.ImportoDocumento.HeaderText = "Importo Doc."
        Me.ImportoDocumento.Name = "ImportoDocumento"
        Me.ImportoDocumento.ReadOnly = True
        '
        'RibaEmessa
        '
        Me.RibaEmessa.DataPropertyName = "RibaEmessa"
        Me.RibaEmessa.HeaderText = "Riba Emessa"
        Me.RibaEmessa.Name = "RibaEmessa"
        Me.RibaEmessa.ReadOnly = True
        Me.RibaEmessa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RibaEmessa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.RibaEmessa.Width = 70
        '
        'IDBancaAzienda
        '
        Me.IDBancaAzienda.DataPropertyName = "IDBancaAzienda"
        Me.IDBancaAzienda.HeaderText = "IDBancaAzienda"
        Me.IDBancaAzienda.Name = "IDBancaAzienda"
        Me.IDBancaAzienda.ReadOnly = True
        Me.IDBancaAzienda.Visible = False
        '
        'DescrBancaAzienda
        '
        Me.DescrBancaAzienda.DataPropertyName = "DescrBancaAzienda"
        Me.DescrBancaAzienda.HeaderText = "Descr .Banca Azienda"
        Me.DescrBancaAzienda.Name = "DescrBancaAzienda"
        Me.DescrBancaAzienda.ReadOnly = True
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'DescrizioneNominativo
        '
        Me.DescrizioneNominativo.DataPropertyName = "DescrizioneNominativo"
        Me.DescrizioneNominativo.HeaderText = "Nominativo"
        Me.DescrizioneNominativo.Name = "DescrizioneNominativo"
        Me.DescrizioneNominativo.ReadOnly = True
        Me.DescrizioneNominativo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescrizioneNominativo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ABI
        '
        Me.ABI.DataPropertyName = "ABI"
        Me.ABI.HeaderText = "ABI debitore"
        Me.ABI.Name = "ABI"
        Me.ABI.ReadOnly = True
        Me.ABI.Width = 60
        '
        'CAB
        '
        Me.CAB.DataPropertyName = "CAB"
        Me.CAB.HeaderText = "CAB debitore"
        Me.CAB.Name = "CAB"
        Me.CAB.ReadOnly = True
        Me.CAB.Width = 60
        '
        'CCNum
        '
        Me.CCNum.DataPropertyName = "CCNum"
        Me.CCNum.HeaderText = "Cc num"
        Me.CCNum.Name = "CCNum"
        Me.CCNum.ReadOnly = True
        '
        'Piva
        '
        Me.Piva.DataPropertyName = "Piva"
        Me.Piva.HeaderText = "P.iva"
        Me.Piva.Name = "Piva"
        Me.Piva.ReadOnly = True
        '
        'Indirizzo
        '
        Me.Indirizzo.DataPropertyName = "Indirizzo"
        Me.Indirizzo.HeaderText = "Indirizzo"
        Me.Indirizzo.Name = "Indirizzo"
        Me.Indirizzo.ReadOnly = True
        '
        'Cap
        '
        Me.Cap.DataPropertyName = "Cap"
        Me.Cap.HeaderText = "Cap"
        Me.Cap.Name = "Cap"
        Me.Cap.ReadOnly = True
        Me.Cap.Width = 60
        '
        'Città
        '
        Me.Città.DataPropertyName = "Città"
        Me.Città.HeaderText = "Città"
        Me.Città.Name = "Città"
        Me.Città.ReadOnly = True
        '
        'Provincia
        '
        Me.Provincia.DataPropertyName = "Provincia"
        Me.Provincia.HeaderText = "Provincia"
        Me.Provincia.Name = "Provincia"
        Me.Provincia.ReadOnly = True
        Me.Provincia.Width = 50
        '
        'TipoDocumento
        '
        Me.TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.TipoDocumento.HeaderText = "TipoDocumento"
        Me.TipoDocumento.Name = "TipoDocumento"
        Me.TipoDocumento.ReadOnly = True
        Me.TipoDocumento.Visible = False
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.HeaderText = "IDDocumento"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.ReadOnly = True
        Me.IDDocumento.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.cmbRichiestaEsito)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.cmbStampaAvviso)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.cmbTipoDocPerDebitore)
        Me.Panel4.Location = New System.Drawing.Point(295, 507)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(785, 46)
        Me.Panel4.TabIndex = 570
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(512, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Richiesta esito pagamento"
        '
        'cmbRichiestaEsito
        '
        Me.cmbRichiestaEsito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbRichiestaEsito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRichiestaEsito.FormattingEnabled = True
        Me.cmbRichiestaEsito.Items.AddRange(New Object() {"0 = secondo accordi bilaterali predefiniti", "1 = E' richiesta la notifica del pagato", "2 = Non è richiesta la notifica del pagato"})
        Me.cmbRichiestaEsito.Location = New System.Drawing.Point(511, 21)
        Me.cmbRichiestaEsito.Name = "cmbRichiestaEsito"
        Me.cmbRichiestaEsito.Size = New System.Drawing.Size(212, 21)
        Me.cmbRichiestaEsito.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(261, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Stampa avviso pagamento"
        '
        'cmbStampaAvviso
        '
        Me.cmbStampaAvviso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbStampaAvviso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStampaAvviso.FormattingEnabled = True
        Me.cmbStampaAvviso.Items.AddRange(New Object() {"0 = secondo accordi bilaterali predefiniti", "4 = a cura della Banca Domiciliataria"})
        Me.cmbStampaAvviso.Location = New System.Drawing.Point(258, 21)
        Me.cmbStampaAvviso.Name = "cmbStampaAvviso"
        Me.cmbStampaAvviso.Size = New System.Drawing.Size(212, 21)
        Me.cmbStampaAvviso.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Tipo doc per debitore"
        '
        'cmbTipoDocPerDebitore
        '
        Me.cmbTipoDocPerDebitore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbTipoDocPerDebitore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocPerDebitore.FormattingEnabled = True
        Me.cmbTipoDocPerDebitore.Items.AddRange(New Object() {"0 = Accordi bilaterali predefiniti", "1 = Ricevuta bancaria", "2 = Conferma d'ordine di bonifico"})
        Me.cmbTipoDocPerDebitore.Location = New System.Drawing.Point(5, 21)
        Me.cmbTipoDocPerDebitore.Name = "cmbTipoDocPerDebitore"
        Me.cmbTipoDocPerDebitore.Size = New System.Drawing.Size(212, 21)
        Me.cmbTipoDocPerDebitore.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.txtProgressivoRicevuta)
        Me.Panel3.Controls.Add(Me.btnVIsPercorso)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.btnEmettiRiba)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.btnAnnulla)
        Me.Panel3.Controls.Add(Me.dteDataCreazione)
        Me.Panel3.Controls.Add(Me.btnImpostazioni)
        Me.Panel3.Location = New System.Drawing.Point(295, 558)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(785, 48)
        Me.Panel3.TabIndex = 725
        '
        'btnVIsPercorso
        '
        Me.btnVIsPercorso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVIsPercorso.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVIsPercorso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVIsPercorso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVIsPercorso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVIsPercorso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVIsPercorso.ForeColor = System.Drawing.Color.Black
        Me.btnVIsPercorso.Image = My.Resources.Resources.w10_opened_folder_32px
        Me.btnVIsPercorso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVIsPercorso.Location = New System.Drawing.Point(558, 4)
        Me.btnVIsPercorso.Name = "btnVIsPercorso"
        Me.btnVIsPercorso.Size = New System.Drawing.Size(110, 40)
        Me.btnVIsPercorso.TabIndex = 726
        Me.btnVIsPercorso.Text = "Cartella File"
        Me.btnVIsPercorso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVIsPercorso.UseVisualStyleBackColor = False
        '
        'btnEmettiRiba
        '
        Me.btnEmettiRiba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmettiRiba.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEmettiRiba.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmettiRiba.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmettiRiba.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmettiRiba.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmettiRiba.ForeColor = System.Drawing.Color.Black
        Me.btnEmettiRiba.Image = My.Resources.Resources.w10_export_32px
        Me.btnEmettiRiba.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEmettiRiba.Location = New System.Drawing.Point(338, 4)
        Me.btnEmettiRiba.Name = "btnEmettiRiba"
        Me.btnEmettiRiba.Size = New System.Drawing.Size(110, 40)
        Me.btnEmettiRiba.TabIndex = 3
        Me.btnEmettiRiba.Text = "Emetti RIBA"
        Me.btnEmettiRiba.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEmettiRiba.UseVisualStyleBackColor = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.win10_exit_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(668, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 4
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnImpostazioni
        '
        Me.btnImpostazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImpostazioni.BackColor = System.Drawing.Color.GhostWhite
        Me.btnImpostazioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImpostazioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImpostazioni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImpostazioni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpostazioni.ForeColor = System.Drawing.Color.Black
        Me.btnImpostazioni.Image = My.Resources.Resources.w10_save_32px
        Me.btnImpostazioni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpostazioni.Location = New System.Drawing.Point(448, 4)
        Me.btnImpostazioni.Name = "btnImpostazioni"
        Me.btnImpostazioni.Size = New System.Drawing.Size(110, 40)
        Me.btnImpostazioni.TabIndex = 2
        Me.btnImpostazioni.Text = "Salva file"
        Me.btnImpostazioni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImpostazioni.UseVisualStyleBackColor = False
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(250, 41)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 548
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'btnBanca
        '
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBanca.Image = My.Resources.Resources.w10_search_25px
        Me.btnBanca.Location = New System.Drawing.Point(250, 42)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 728
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.opzDateScadenza)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lblDate)
        Me.Panel1.Controls.Add(Me.opzAdOggi)
        Me.Panel1.Controls.Add(Me.opzDate)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(285, 97)
        Me.Panel1.TabIndex = 729
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Filtra periodo"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.opzDaDepositare)
        Me.Panel2.Controls.Add(Me.opzDepositate)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(6, 108)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(285, 65)
        Me.Panel2.TabIndex = 730
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Filtra stato RIBA"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Filtra stato pagamento"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.opzSaldateENonSaldate)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.opzDaSaldare)
        Me.Panel5.Controls.Add(Me.opzSaldate)
        Me.Panel5.Location = New System.Drawing.Point(6, 178)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(285, 65)
        Me.Panel5.TabIndex = 731
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Filtra risorsa"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lnkAnnullaBanca)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.cmbNsBanca)
        Me.Panel6.Controls.Add(Me.lblBancaRifAzienda)
        Me.Panel6.Controls.Add(Me.btnBanca)
        Me.Panel6.Location = New System.Drawing.Point(6, 248)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(285, 80)
        Me.Panel6.TabIndex = 732
        '
        'panAnagrafica
        '
        Me.panAnagrafica.BackColor = System.Drawing.SystemColors.Control
        Me.panAnagrafica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAnagrafica.Controls.Add(Me.lnk_PulisciRicercaAnagrafica)
        Me.panAnagrafica.Controls.Add(Me.Label12)
        Me.panAnagrafica.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.panAnagrafica.Controls.Add(Me.txtCercaXNominativo)
        Me.panAnagrafica.Controls.Add(Me.btnClienti)
        Me.panAnagrafica.Controls.Add(Me.txtIDAnagr)
        Me.panAnagrafica.Location = New System.Drawing.Point(6, 333)
        Me.panAnagrafica.Name = "panAnagrafica"
        Me.panAnagrafica.Size = New System.Drawing.Size(285, 78)
        Me.panAnagrafica.TabIndex = 733
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(194, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Filtra per Rag. Sociale / Nominativo"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label13)
        Me.Panel8.Controls.Add(Me.cmbOrdinaPer)
        Me.Panel8.Location = New System.Drawing.Point(6, 416)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(285, 78)
        Me.Panel8.TabIndex = 734
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, -1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Ordinamento ricerca"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TipoPagamento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "Importo Rata"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DescrizioneDoc"
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione Doc"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "Importo Doc."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IDBancaAzienda"
        Me.DataGridViewTextBoxColumn7.HeaderText = "IDBancaAzienda"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DescrBancaAzienda"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Descr .Banca Azienda"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn9.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ABI"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ABI debitore"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "CAB"
        Me.DataGridViewTextBoxColumn11.HeaderText = "CAB debitore"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DescrizioneNominativo"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Piva"
        Me.DataGridViewTextBoxColumn13.HeaderText = "P.iva"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Indirizzo"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Indirizzo"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 60
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Cap"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Cap"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Città"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Città"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 50
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Provincia"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Provincia"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'IdDisposizioneDataGridViewTextBoxColumn
        '
        Me.IdDisposizioneDataGridViewTextBoxColumn.DataPropertyName = "IdDisposizione"
        Me.IdDisposizioneDataGridViewTextBoxColumn.HeaderText = "IdDisposizione"
        Me.IdDisposizioneDataGridViewTextBoxColumn.Name = "IdDisposizioneDataGridViewTextBoxColumn"
        '
        'IdRigaDataGridViewTextBoxColumn
        '
        Me.IdRigaDataGridViewTextBoxColumn.DataPropertyName = "IdRiga"
        Me.IdRigaDataGridViewTextBoxColumn.HeaderText = "IdRiga"
        Me.IdRigaDataGridViewTextBoxColumn.Name = "IdRigaDataGridViewTextBoxColumn"
        '
        'DataScadenzaDataGridViewTextBoxColumn
        '
        Me.DataScadenzaDataGridViewTextBoxColumn.DataPropertyName = "DataScadenza"
        Me.DataScadenzaDataGridViewTextBoxColumn.HeaderText = "DataScadenza"
        Me.DataScadenzaDataGridViewTextBoxColumn.Name = "DataScadenzaDataGridViewTextBoxColumn"
        '
        'ImportoDataGridViewTextBoxColumn
        '
        Me.ImportoDataGridViewTextBoxColumn.DataPropertyName = "Importo"
        Me.ImportoDataGridViewTextBoxColumn.HeaderText = "Importo"
        Me.ImportoDataGridViewTextBoxColumn.Name = "ImportoDataGridViewTextBoxColumn"
        '
        'AbiClienteDataGridViewTextBoxColumn
        '
        Me.AbiClienteDataGridViewTextBoxColumn.DataPropertyName = "AbiCliente"
        Me.AbiClienteDataGridViewTextBoxColumn.HeaderText = "AbiCliente"
        Me.AbiClienteDataGridViewTextBoxColumn.Name = "AbiClienteDataGridViewTextBoxColumn"
        '
        'CabClienteDataGridViewTextBoxColumn
        '
        Me.CabClienteDataGridViewTextBoxColumn.DataPropertyName = "CabCliente"
        Me.CabClienteDataGridViewTextBoxColumn.HeaderText = "CabCliente"
        Me.CabClienteDataGridViewTextBoxColumn.Name = "CabClienteDataGridViewTextBoxColumn"
        '
        'TipoCodiceDataGridViewTextBoxColumn
        '
        Me.TipoCodiceDataGridViewTextBoxColumn.DataPropertyName = "TipoCodice"
        Me.TipoCodiceDataGridViewTextBoxColumn.HeaderText = "TipoCodice"
        Me.TipoCodiceDataGridViewTextBoxColumn.Name = "TipoCodiceDataGridViewTextBoxColumn"
        '
        'CodiceDebitoreDataGridViewTextBoxColumn
        '
        Me.CodiceDebitoreDataGridViewTextBoxColumn.DataPropertyName = "CodiceDebitore"
        Me.CodiceDebitoreDataGridViewTextBoxColumn.HeaderText = "CodiceDebitore"
        Me.CodiceDebitoreDataGridViewTextBoxColumn.Name = "CodiceDebitoreDataGridViewTextBoxColumn"
        '
        'DescrizioneDebitoreDataGridViewTextBoxColumn
        '
        Me.DescrizioneDebitoreDataGridViewTextBoxColumn.DataPropertyName = "DescrizioneDebitore"
        Me.DescrizioneDebitoreDataGridViewTextBoxColumn.HeaderText = "DescrizioneDebitore"
        Me.DescrizioneDebitoreDataGridViewTextBoxColumn.Name = "DescrizioneDebitoreDataGridViewTextBoxColumn"
        '
        'CodiceFiscaleDebitoreDataGridViewTextBoxColumn
        '
        Me.CodiceFiscaleDebitoreDataGridViewTextBoxColumn.DataPropertyName = "CodiceFiscaleDebitore"
        Me.CodiceFiscaleDebitoreDataGridViewTextBoxColumn.HeaderText = "CodiceFiscaleDebitore"
        Me.CodiceFiscaleDebitoreDataGridViewTextBoxColumn.Name = "CodiceFiscaleDebitoreDataGridViewTextBoxColumn"
        '
        'IndirizzoDebitoreDataGridViewTextBoxColumn
        '
        Me.IndirizzoDebitoreDataGridViewTextBoxColumn.DataPropertyName = "IndirizzoDebitore"
        Me.IndirizzoDebitoreDataGridViewTextBoxColumn.HeaderText = "IndirizzoDebitore"
        Me.IndirizzoDebitoreDataGridViewTextBoxColumn.Name = "IndirizzoDebitoreDataGridViewTextBoxColumn"
        '
        'CapDebitoreDataGridViewTextBoxColumn
        '
        Me.CapDebitoreDataGridViewTextBoxColumn.DataPropertyName = "CapDebitore"
        Me.CapDebitoreDataGridViewTextBoxColumn.HeaderText = "CapDebitore"
        Me.CapDebitoreDataGridViewTextBoxColumn.Name = "CapDebitoreDataGridViewTextBoxColumn"
        '
        'LocalitaDebitoreDataGridViewTextBoxColumn
        '
        Me.LocalitaDebitoreDataGridViewTextBoxColumn.DataPropertyName = "LocalitaDebitore"
        Me.LocalitaDebitoreDataGridViewTextBoxColumn.HeaderText = "LocalitaDebitore"
        Me.LocalitaDebitoreDataGridViewTextBoxColumn.Name = "LocalitaDebitoreDataGridViewTextBoxColumn"
        '
        'SiglaProvinciaDataGridViewTextBoxColumn
        '
        Me.SiglaProvinciaDataGridViewTextBoxColumn.DataPropertyName = "SiglaProvincia"
        Me.SiglaProvinciaDataGridViewTextBoxColumn.HeaderText = "SiglaProvincia"
        Me.SiglaProvinciaDataGridViewTextBoxColumn.Name = "SiglaProvinciaDataGridViewTextBoxColumn"
        '
        'NumeroDocumentoDataGridViewTextBoxColumn
        '
        Me.NumeroDocumentoDataGridViewTextBoxColumn.DataPropertyName = "NumeroDocumento"
        Me.NumeroDocumentoDataGridViewTextBoxColumn.HeaderText = "NumeroDocumento"
        Me.NumeroDocumentoDataGridViewTextBoxColumn.Name = "NumeroDocumentoDataGridViewTextBoxColumn"
        '
        'DataDocumentoDataGridViewTextBoxColumn
        '
        Me.DataDocumentoDataGridViewTextBoxColumn.DataPropertyName = "DataDocumento"
        Me.DataDocumentoDataGridViewTextBoxColumn.HeaderText = "DataDocumento"
        Me.DataDocumentoDataGridViewTextBoxColumn.Name = "DataDocumentoDataGridViewTextBoxColumn"
        '
        'NumeroRicevutaDataGridViewTextBoxColumn
        '
        Me.NumeroRicevutaDataGridViewTextBoxColumn.DataPropertyName = "NumeroRicevuta"
        Me.NumeroRicevutaDataGridViewTextBoxColumn.HeaderText = "NumeroRicevuta"
        Me.NumeroRicevutaDataGridViewTextBoxColumn.Name = "NumeroRicevutaDataGridViewTextBoxColumn"
        '
        'TipoDocDebitoreDataGridViewTextBoxColumn
        '
        Me.TipoDocDebitoreDataGridViewTextBoxColumn.DataPropertyName = "TipoDocDebitore"
        Me.TipoDocDebitoreDataGridViewTextBoxColumn.HeaderText = "TipoDocDebitore"
        Me.TipoDocDebitoreDataGridViewTextBoxColumn.Name = "TipoDocDebitoreDataGridViewTextBoxColumn"
        '
        'RichiestaEsitoDataGridViewTextBoxColumn
        '
        Me.RichiestaEsitoDataGridViewTextBoxColumn.DataPropertyName = "RichiestaEsito"
        Me.RichiestaEsitoDataGridViewTextBoxColumn.HeaderText = "RichiestaEsito"
        Me.RichiestaEsitoDataGridViewTextBoxColumn.Name = "RichiestaEsitoDataGridViewTextBoxColumn"
        '
        'StampaAvvisoDataGridViewTextBoxColumn
        '
        Me.StampaAvvisoDataGridViewTextBoxColumn.DataPropertyName = "StampaAvviso"
        Me.StampaAvvisoDataGridViewTextBoxColumn.HeaderText = "StampaAvviso"
        Me.StampaAvvisoDataGridViewTextBoxColumn.Name = "StampaAvvisoDataGridViewTextBoxColumn"
        '
        'ChiaveControlloDataGridViewTextBoxColumn
        '
        Me.ChiaveControlloDataGridViewTextBoxColumn.DataPropertyName = "ChiaveControllo"
        Me.ChiaveControlloDataGridViewTextBoxColumn.HeaderText = "ChiaveControllo"
        Me.ChiaveControlloDataGridViewTextBoxColumn.Name = "ChiaveControlloDataGridViewTextBoxColumn"
        '
        'FrmEsportaRIBA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 611)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.panAnagrafica)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.dgRiba)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEsportaRIBA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RIBA da emettere"
        CType(Me.dgRiba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.panAnagrafica.ResumeLayout(False)
        Me.panAnagrafica.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents opzDaDepositare As RadioButton
    Friend WithEvents opzDepositate As RadioButton
    Friend WithEvents opzDateScadenza As RadioButton
    Friend WithEvents lblDate As Label
    Friend WithEvents opzAdOggi As RadioButton
    Friend WithEvents opzDate As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents lnkAnnullaBanca As LinkLabel
    Friend WithEvents cmbNsBanca As ComboBox
    Friend WithEvents lblBancaRifAzienda As Label
    Friend WithEvents btnBanca As Button
    Friend WithEvents cmbOrdinaPer As ComboBox
    Friend WithEvents dgRiba As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents dteDataCreazione As DateTimePicker
    Friend WithEvents IdDisposizioneDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents IdRigaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DataScadenzaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ImportoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents AbiClienteDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CabClienteDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TipoCodiceDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodiceDebitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDebitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscaleDebitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents IndirizzoDebitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CapDebitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents LocalitaDebitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SiglaProvinciaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NumeroDocumentoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DataDocumentoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NumeroRicevutaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TipoDocDebitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents RichiestaEsitoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents StampaAvvisoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ChiaveControlloDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbTipoDocPerDebitore As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cmbStampaAvviso As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cmbRichiestaEsito As ComboBox
    Friend WithEvents opzSaldateENonSaldate As RadioButton
    Friend WithEvents opzDaSaldare As RadioButton
    Friend WithEvents opzSaldate As RadioButton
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
    Friend WithEvents Label7 As Label
    Friend WithEvents txtProgressivoRicevuta As TextBox
    Friend WithEvents IDPagamento As DataGridViewTextBoxColumn
    Friend WithEvents TipoPagamento As DataGridViewTextBoxColumn
    Friend WithEvents DataScadenzaRata As DataGridViewTextBoxColumn
    Friend WithEvents ImportoRata As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDoc As DataGridViewLinkColumn
    Friend WithEvents ImportoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents RibaEmessa As DataGridViewCheckBoxColumn
    Friend WithEvents IDBancaAzienda As DataGridViewTextBoxColumn
    Friend WithEvents DescrBancaAzienda As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneNominativo As DataGridViewLinkColumn
    Friend WithEvents ABI As DataGridViewTextBoxColumn
    Friend WithEvents CAB As DataGridViewTextBoxColumn
    Friend WithEvents CCNum As DataGridViewTextBoxColumn
    Friend WithEvents Piva As DataGridViewTextBoxColumn
    Friend WithEvents Indirizzo As DataGridViewTextBoxColumn
    Friend WithEvents Cap As DataGridViewTextBoxColumn
    Friend WithEvents Città As DataGridViewTextBoxColumn
    Friend WithEvents Provincia As DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As DataGridViewTextBoxColumn
    Friend WithEvents IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents btnApriDlgAnagrafica As Button
    Friend WithEvents txtCercaXNominativo As TextBox
    Friend WithEvents txtIDAnagr As TextBox
    Friend WithEvents btnClienti As Button
    Friend WithEvents lnk_PulisciRicercaAnagrafica As LinkLabel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnEmettiRiba As Button
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnImpostazioni As Button
    Friend WithEvents btnVIsPercorso As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents panAnagrafica As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label13 As Label
End Class
