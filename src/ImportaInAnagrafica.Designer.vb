<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportaInAnagrafica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportaInAnagrafica))
        Me.txtCodExc = New System.Windows.Forms.TextBox()
        Me.btnLeggiExcelEChiudiProcesso = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCancella = New System.Windows.Forms.LinkLabel()
        Me.txtPercorsoFile = New System.Windows.Forms.TextBox()
        Me.opzVisualizzaFileExcel = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cmbElencoFogli = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmbTipoContatto = New System.Windows.Forms.ComboBox()
        Me.cmbCondizUpdate = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbPagamento = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbPEC = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbCodiceDestinatario = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbdataDiNascita = New System.Windows.Forms.ComboBox()
        Me.cmbNote = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbIBAN = New System.Windows.Forms.ComboBox()
        Me.cmbComuneNascita = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbBanca = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbScontoSuTotDoc = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbStato = New System.Windows.Forms.ComboBox()
        Me.cmbNazione = New System.Windows.Forms.Label()
        Me.cmbWeb = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbEmail = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbFax = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbCellulare = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbTel2 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbTelefono = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbProvincia = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbCittà = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbCAP = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbIndirizzo = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbCF = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbPiva = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbNome = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbCognome = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbRifPersona = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbRagSocNominativo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbCodice = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbl_aggiornati = New System.Windows.Forms.Label()
        Me.lbl_inseriti = New System.Windows.Forms.Label()
        Me.lbl_selezionati = New System.Windows.Forms.Label()
        Me.lblNUmAggiornati = New System.Windows.Forms.Label()
        Me.lblNumSelezionati = New System.Windows.Forms.Label()
        Me.lblNUmInseriti = New System.Windows.Forms.Label()
        Me.lblCompletato = New System.Windows.Forms.Label()
        Me.lblAvanzamento = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtNumRighe = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnImportaDati = New System.Windows.Forms.Button()
        Me.btnVisualizzaDati = New System.Windows.Forms.Button()
        Me.btnCerca = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCodExc
        '
        Me.txtCodExc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodExc.Location = New System.Drawing.Point(640, 4)
        Me.txtCodExc.Multiline = True
        Me.txtCodExc.Name = "txtCodExc"
        Me.txtCodExc.Size = New System.Drawing.Size(94, 39)
        Me.txtCodExc.TabIndex = 2
        Me.txtCodExc.Visible = False
        '
        'btnLeggiExcelEChiudiProcesso
        '
        Me.btnLeggiExcelEChiudiProcesso.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnLeggiExcelEChiudiProcesso.Location = New System.Drawing.Point(740, 2)
        Me.btnLeggiExcelEChiudiProcesso.Name = "btnLeggiExcelEChiudiProcesso"
        Me.btnLeggiExcelEChiudiProcesso.Size = New System.Drawing.Size(218, 20)
        Me.btnLeggiExcelEChiudiProcesso.TabIndex = 3
        Me.btnLeggiExcelEChiudiProcesso.Text = "test  scrivi Leggi e chiudi processo"
        Me.btnLeggiExcelEChiudiProcesso.UseVisualStyleBackColor = True
        Me.btnLeggiExcelEChiudiProcesso.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(6, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Imposta il percorso del file excel"
        '
        'lblCancella
        '
        Me.lblCancella.AutoSize = True
        Me.lblCancella.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCancella.Location = New System.Drawing.Point(228, 8)
        Me.lblCancella.Name = "lblCancella"
        Me.lblCancella.Size = New System.Drawing.Size(50, 13)
        Me.lblCancella.TabIndex = 712
        Me.lblCancella.TabStop = True
        Me.lblCancella.Text = "Cancella"
        '
        'txtPercorsoFile
        '
        Me.txtPercorsoFile.BackColor = System.Drawing.Color.White
        Me.txtPercorsoFile.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercorsoFile.Location = New System.Drawing.Point(6, 24)
        Me.txtPercorsoFile.Name = "txtPercorsoFile"
        Me.txtPercorsoFile.ReadOnly = True
        Me.txtPercorsoFile.Size = New System.Drawing.Size(271, 22)
        Me.txtPercorsoFile.TabIndex = 4
        '
        'opzVisualizzaFileExcel
        '
        Me.opzVisualizzaFileExcel.AutoSize = True
        Me.opzVisualizzaFileExcel.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisualizzaFileExcel.Location = New System.Drawing.Point(888, 28)
        Me.opzVisualizzaFileExcel.Name = "opzVisualizzaFileExcel"
        Me.opzVisualizzaFileExcel.Size = New System.Drawing.Size(95, 17)
        Me.opzVisualizzaFileExcel.TabIndex = 714
        Me.opzVisualizzaFileExcel.Text = "VIsualizza file"
        Me.opzVisualizzaFileExcel.UseVisualStyleBackColor = True
        Me.opzVisualizzaFileExcel.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(5, 81)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(992, 271)
        Me.DataGridView1.TabIndex = 715
        '
        'cmbElencoFogli
        '
        Me.cmbElencoFogli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbElencoFogli.FormattingEnabled = True
        Me.cmbElencoFogli.Location = New System.Drawing.Point(322, 24)
        Me.cmbElencoFogli.Name = "cmbElencoFogli"
        Me.cmbElencoFogli.Size = New System.Drawing.Size(185, 21)
        Me.cmbElencoFogli.TabIndex = 718
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(322, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 719
        Me.Label2.Text = "Fogli di Lavoro"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.cmbPEC)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.cmbCodiceDestinatario)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.cmbdataDiNascita)
        Me.Panel1.Controls.Add(Me.cmbNote)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.cmbIBAN)
        Me.Panel1.Controls.Add(Me.cmbComuneNascita)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.cmbBanca)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.cmbScontoSuTotDoc)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.cmbStato)
        Me.Panel1.Controls.Add(Me.cmbNazione)
        Me.Panel1.Controls.Add(Me.cmbWeb)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.cmbEmail)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.cmbFax)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.cmbCellulare)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.cmbTel2)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.cmbTelefono)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.cmbProvincia)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.cmbCittà)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.cmbCAP)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.cmbIndirizzo)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.cmbCF)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cmbPiva)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.cmbNome)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.cmbCognome)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.cmbRifPersona)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cmbRagSocNominativo)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbCodice)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel1.Location = New System.Drawing.Point(5, 357)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 250)
        Me.Panel1.TabIndex = 721
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.cmbTipoContatto)
        Me.Panel3.Controls.Add(Me.cmbCondizUpdate)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.cmbPagamento)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Location = New System.Drawing.Point(60, 175)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(575, 55)
        Me.Panel3.TabIndex = 827
        '
        'cmbTipoContatto
        '
        Me.cmbTipoContatto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipoContatto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoContatto.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoContatto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoContatto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoContatto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoContatto.FormattingEnabled = True
        Me.cmbTipoContatto.Items.AddRange(New Object() {"Cliente", "Fornitore", "Agente", "Vettore"})
        Me.cmbTipoContatto.Location = New System.Drawing.Point(5, 26)
        Me.cmbTipoContatto.Name = "cmbTipoContatto"
        Me.cmbTipoContatto.Size = New System.Drawing.Size(108, 21)
        Me.cmbTipoContatto.TabIndex = 775
        '
        'cmbCondizUpdate
        '
        Me.cmbCondizUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCondizUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCondizUpdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondizUpdate.FormattingEnabled = True
        Me.cmbCondizUpdate.Items.AddRange(New Object() {"Cod.Fiscale", "Partita Iva", "Codice", "Nominativo"})
        Me.cmbCondizUpdate.Location = New System.Drawing.Point(367, 26)
        Me.cmbCondizUpdate.Name = "cmbCondizUpdate"
        Me.cmbCondizUpdate.Size = New System.Drawing.Size(195, 21)
        Me.cmbCondizUpdate.TabIndex = 826
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label34.Location = New System.Drawing.Point(367, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(147, 13)
        Me.Label34.TabIndex = 825
        Me.Label34.Text = "Aggiorna in base al campo:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(5, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 13)
        Me.Label46.TabIndex = 776
        Me.Label46.Text = "Tipo di Contatto"
        '
        'cmbPagamento
        '
        Me.cmbPagamento.BackColor = System.Drawing.Color.Lavender
        Me.cmbPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPagamento.DisplayMember = "descrizione"
        Me.cmbPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagamento.FormattingEnabled = True
        Me.cmbPagamento.Location = New System.Drawing.Point(126, 26)
        Me.cmbPagamento.Name = "cmbPagamento"
        Me.cmbPagamento.Size = New System.Drawing.Size(228, 21)
        Me.cmbPagamento.TabIndex = 817
        Me.cmbPagamento.ValueMember = "IDModPagamento"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label33.Location = New System.Drawing.Point(126, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(191, 13)
        Me.Label33.TabIndex = 819
        Me.Label33.Text = "Seleziona la Modalità di Pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbPEC
        '
        Me.cmbPEC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbPEC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPEC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPEC.FormattingEnabled = True
        Me.cmbPEC.Location = New System.Drawing.Point(762, 40)
        Me.cmbPEC.Name = "cmbPEC"
        Me.cmbPEC.Size = New System.Drawing.Size(107, 21)
        Me.cmbPEC.TabIndex = 824
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(762, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 823
        Me.Label30.Text = "P.E.C:"
        '
        'cmbCodiceDestinatario
        '
        Me.cmbCodiceDestinatario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodiceDestinatario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceDestinatario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceDestinatario.FormattingEnabled = True
        Me.cmbCodiceDestinatario.Location = New System.Drawing.Point(645, 40)
        Me.cmbCodiceDestinatario.Name = "cmbCodiceDestinatario"
        Me.cmbCodiceDestinatario.Size = New System.Drawing.Size(107, 21)
        Me.cmbCodiceDestinatario.TabIndex = 821
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(645, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(97, 13)
        Me.Label32.TabIndex = 820
        Me.Label32.Text = "Cod. Destinatario"
        '
        'cmbdataDiNascita
        '
        Me.cmbdataDiNascita.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbdataDiNascita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbdataDiNascita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdataDiNascita.FormattingEnabled = True
        Me.cmbdataDiNascita.Location = New System.Drawing.Point(791, 186)
        Me.cmbdataDiNascita.Name = "cmbdataDiNascita"
        Me.cmbdataDiNascita.Size = New System.Drawing.Size(92, 21)
        Me.cmbdataDiNascita.TabIndex = 742
        Me.cmbdataDiNascita.Visible = False
        '
        'cmbNote
        '
        Me.cmbNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNote.FormattingEnabled = True
        Me.cmbNote.Location = New System.Drawing.Point(879, 40)
        Me.cmbNote.Name = "cmbNote"
        Me.cmbNote.Size = New System.Drawing.Size(107, 21)
        Me.cmbNote.TabIndex = 774
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(788, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 741
        Me.Label14.Text = "Data Di Nascita"
        Me.Label14.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(879, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 13)
        Me.Label29.TabIndex = 773
        Me.Label29.Text = "Note"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(891, 170)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 13)
        Me.Label17.TabIndex = 746
        Me.Label17.Text = "Comune Nascita"
        Me.Label17.Visible = False
        '
        'cmbIBAN
        '
        Me.cmbIBAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbIBAN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbIBAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIBAN.FormattingEnabled = True
        Me.cmbIBAN.Location = New System.Drawing.Point(879, 136)
        Me.cmbIBAN.Name = "cmbIBAN"
        Me.cmbIBAN.Size = New System.Drawing.Size(107, 21)
        Me.cmbIBAN.TabIndex = 772
        '
        'cmbComuneNascita
        '
        Me.cmbComuneNascita.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbComuneNascita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbComuneNascita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComuneNascita.FormattingEnabled = True
        Me.cmbComuneNascita.Location = New System.Drawing.Point(894, 186)
        Me.cmbComuneNascita.Name = "cmbComuneNascita"
        Me.cmbComuneNascita.Size = New System.Drawing.Size(92, 21)
        Me.cmbComuneNascita.TabIndex = 747
        Me.cmbComuneNascita.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(879, 121)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 13)
        Me.Label28.TabIndex = 771
        Me.Label28.Text = "IBAN"
        '
        'cmbBanca
        '
        Me.cmbBanca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbBanca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBanca.FormattingEnabled = True
        Me.cmbBanca.Location = New System.Drawing.Point(762, 136)
        Me.cmbBanca.Name = "cmbBanca"
        Me.cmbBanca.Size = New System.Drawing.Size(107, 21)
        Me.cmbBanca.TabIndex = 770
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(762, 121)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 769
        Me.Label27.Text = "Banca"
        '
        'cmbScontoSuTotDoc
        '
        Me.cmbScontoSuTotDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbScontoSuTotDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbScontoSuTotDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScontoSuTotDoc.FormattingEnabled = True
        Me.cmbScontoSuTotDoc.Location = New System.Drawing.Point(645, 136)
        Me.cmbScontoSuTotDoc.Name = "cmbScontoSuTotDoc"
        Me.cmbScontoSuTotDoc.Size = New System.Drawing.Size(107, 21)
        Me.cmbScontoSuTotDoc.TabIndex = 768
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(645, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 13)
        Me.Label7.TabIndex = 767
        Me.Label7.Text = "% Sc. su Tot.Doc "
        '
        'cmbStato
        '
        Me.cmbStato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbStato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbStato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStato.FormattingEnabled = True
        Me.cmbStato.Location = New System.Drawing.Point(528, 136)
        Me.cmbStato.Name = "cmbStato"
        Me.cmbStato.Size = New System.Drawing.Size(107, 21)
        Me.cmbStato.TabIndex = 766
        '
        'cmbNazione
        '
        Me.cmbNazione.AutoSize = True
        Me.cmbNazione.Location = New System.Drawing.Point(528, 121)
        Me.cmbNazione.Name = "cmbNazione"
        Me.cmbNazione.Size = New System.Drawing.Size(49, 13)
        Me.cmbNazione.TabIndex = 765
        Me.cmbNazione.Text = "Nazione"
        '
        'cmbWeb
        '
        Me.cmbWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWeb.FormattingEnabled = True
        Me.cmbWeb.Location = New System.Drawing.Point(411, 136)
        Me.cmbWeb.Name = "cmbWeb"
        Me.cmbWeb.Size = New System.Drawing.Size(107, 21)
        Me.cmbWeb.TabIndex = 764
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(411, 121)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 763
        Me.Label26.Text = "Sito Web"
        '
        'cmbEmail
        '
        Me.cmbEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbEmail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmail.FormattingEnabled = True
        Me.cmbEmail.Location = New System.Drawing.Point(294, 136)
        Me.cmbEmail.Name = "cmbEmail"
        Me.cmbEmail.Size = New System.Drawing.Size(107, 21)
        Me.cmbEmail.TabIndex = 762
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(294, 121)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 13)
        Me.Label25.TabIndex = 761
        Me.Label25.Text = "E mail"
        '
        'cmbFax
        '
        Me.cmbFax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbFax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbFax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFax.FormattingEnabled = True
        Me.cmbFax.Location = New System.Drawing.Point(177, 136)
        Me.cmbFax.Name = "cmbFax"
        Me.cmbFax.Size = New System.Drawing.Size(107, 21)
        Me.cmbFax.TabIndex = 760
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(177, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(27, 13)
        Me.Label24.TabIndex = 759
        Me.Label24.Text = "Fax."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 144)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 758
        Me.Label22.Text = "Colonna:"
        '
        'cmbCellulare
        '
        Me.cmbCellulare.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCellulare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCellulare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCellulare.FormattingEnabled = True
        Me.cmbCellulare.Location = New System.Drawing.Point(60, 136)
        Me.cmbCellulare.Name = "cmbCellulare"
        Me.cmbCellulare.Size = New System.Drawing.Size(107, 21)
        Me.cmbCellulare.TabIndex = 757
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(60, 121)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 756
        Me.Label23.Text = "Cellulare"
        '
        'cmbTel2
        '
        Me.cmbTel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbTel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTel2.FormattingEnabled = True
        Me.cmbTel2.Location = New System.Drawing.Point(879, 88)
        Me.cmbTel2.Name = "cmbTel2"
        Me.cmbTel2.Size = New System.Drawing.Size(107, 21)
        Me.cmbTel2.TabIndex = 755
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(879, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 754
        Me.Label21.Text = "Telefono 2"
        '
        'cmbTelefono
        '
        Me.cmbTelefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbTelefono.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTelefono.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTelefono.FormattingEnabled = True
        Me.cmbTelefono.Location = New System.Drawing.Point(762, 88)
        Me.cmbTelefono.Name = "cmbTelefono"
        Me.cmbTelefono.Size = New System.Drawing.Size(107, 21)
        Me.cmbTelefono.TabIndex = 753
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(762, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 752
        Me.Label20.Text = "Telefono"
        '
        'cmbProvincia
        '
        Me.cmbProvincia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbProvincia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProvincia.FormattingEnabled = True
        Me.cmbProvincia.Location = New System.Drawing.Point(645, 88)
        Me.cmbProvincia.Name = "cmbProvincia"
        Me.cmbProvincia.Size = New System.Drawing.Size(107, 21)
        Me.cmbProvincia.TabIndex = 751
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(645, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 750
        Me.Label19.Text = "Provincia"
        '
        'cmbCittà
        '
        Me.cmbCittà.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCittà.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCittà.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCittà.FormattingEnabled = True
        Me.cmbCittà.Location = New System.Drawing.Point(528, 88)
        Me.cmbCittà.Name = "cmbCittà"
        Me.cmbCittà.Size = New System.Drawing.Size(107, 21)
        Me.cmbCittà.TabIndex = 749
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(528, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 748
        Me.Label18.Text = "Città"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 745
        Me.Label16.Text = "Colonna:"
        '
        'cmbCAP
        '
        Me.cmbCAP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCAP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCAP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCAP.FormattingEnabled = True
        Me.cmbCAP.Location = New System.Drawing.Point(411, 88)
        Me.cmbCAP.Name = "cmbCAP"
        Me.cmbCAP.Size = New System.Drawing.Size(107, 21)
        Me.cmbCAP.TabIndex = 744
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(411, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 743
        Me.Label15.Text = "Cap"
        '
        'cmbIndirizzo
        '
        Me.cmbIndirizzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbIndirizzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbIndirizzo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIndirizzo.FormattingEnabled = True
        Me.cmbIndirizzo.Location = New System.Drawing.Point(294, 88)
        Me.cmbIndirizzo.Name = "cmbIndirizzo"
        Me.cmbIndirizzo.Size = New System.Drawing.Size(107, 21)
        Me.cmbIndirizzo.TabIndex = 740
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(294, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 739
        Me.Label12.Text = "Indirizzo"
        '
        'cmbCF
        '
        Me.cmbCF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCF.FormattingEnabled = True
        Me.cmbCF.Location = New System.Drawing.Point(177, 88)
        Me.cmbCF.Name = "cmbCF"
        Me.cmbCF.Size = New System.Drawing.Size(107, 21)
        Me.cmbCF.TabIndex = 738
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(177, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 737
        Me.Label11.Text = "Cod.Fiscale"
        '
        'cmbPiva
        '
        Me.cmbPiva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbPiva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPiva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPiva.FormattingEnabled = True
        Me.cmbPiva.Location = New System.Drawing.Point(60, 88)
        Me.cmbPiva.Name = "cmbPiva"
        Me.cmbPiva.Size = New System.Drawing.Size(107, 21)
        Me.cmbPiva.TabIndex = 736
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(60, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 735
        Me.Label10.Text = "P.Iva"
        '
        'cmbNome
        '
        Me.cmbNome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbNome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNome.FormattingEnabled = True
        Me.cmbNome.Location = New System.Drawing.Point(528, 40)
        Me.cmbNome.Name = "cmbNome"
        Me.cmbNome.Size = New System.Drawing.Size(107, 21)
        Me.cmbNome.TabIndex = 734
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(528, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 733
        Me.Label9.Text = "Nome"
        '
        'cmbCognome
        '
        Me.cmbCognome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCognome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCognome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCognome.FormattingEnabled = True
        Me.cmbCognome.Location = New System.Drawing.Point(411, 40)
        Me.cmbCognome.Name = "cmbCognome"
        Me.cmbCognome.Size = New System.Drawing.Size(107, 21)
        Me.cmbCognome.TabIndex = 732
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(411, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 731
        Me.Label8.Text = "Cognome"
        '
        'cmbRifPersona
        '
        Me.cmbRifPersona.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbRifPersona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbRifPersona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRifPersona.FormattingEnabled = True
        Me.cmbRifPersona.Location = New System.Drawing.Point(294, 40)
        Me.cmbRifPersona.Name = "cmbRifPersona"
        Me.cmbRifPersona.Size = New System.Drawing.Size(107, 21)
        Me.cmbRifPersona.TabIndex = 728
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(294, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 727
        Me.Label6.Text = "Rif.Persona"
        '
        'cmbRagSocNominativo
        '
        Me.cmbRagSocNominativo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbRagSocNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbRagSocNominativo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRagSocNominativo.FormattingEnabled = True
        Me.cmbRagSocNominativo.Location = New System.Drawing.Point(177, 40)
        Me.cmbRagSocNominativo.Name = "cmbRagSocNominativo"
        Me.cmbRagSocNominativo.Size = New System.Drawing.Size(107, 21)
        Me.cmbRagSocNominativo.TabIndex = 726
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(177, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 13)
        Me.Label5.TabIndex = 725
        Me.Label5.Text = "RagSoc./Nominativo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 724
        Me.Label4.Text = "Colonna:"
        '
        'cmbCodice
        '
        Me.cmbCodice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodice.FormattingEnabled = True
        Me.cmbCodice.Location = New System.Drawing.Point(60, 40)
        Me.cmbCodice.Name = "cmbCodice"
        Me.cmbCodice.Size = New System.Drawing.Size(107, 21)
        Me.cmbCodice.TabIndex = 723
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(60, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 722
        Me.Label3.Text = "Codice"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(4, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(147, 13)
        Me.Label13.TabIndex = 721
        Me.Label13.Text = "Associa le colonne ai campi"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lbl_aggiornati)
        Me.Panel4.Controls.Add(Me.lbl_inseriti)
        Me.Panel4.Controls.Add(Me.lbl_selezionati)
        Me.Panel4.Controls.Add(Me.lblNUmAggiornati)
        Me.Panel4.Controls.Add(Me.lblNumSelezionati)
        Me.Panel4.Controls.Add(Me.lblNUmInseriti)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel4.ForeColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(231, 55)
        Me.Panel4.TabIndex = 828
        '
        'lbl_aggiornati
        '
        Me.lbl_aggiornati.AutoSize = True
        Me.lbl_aggiornati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lbl_aggiornati.ForeColor = System.Drawing.Color.White
        Me.lbl_aggiornati.Location = New System.Drawing.Point(170, 38)
        Me.lbl_aggiornati.Name = "lbl_aggiornati"
        Me.lbl_aggiornati.Size = New System.Drawing.Size(13, 13)
        Me.lbl_aggiornati.TabIndex = 909
        Me.lbl_aggiornati.Text = "0"
        '
        'lbl_inseriti
        '
        Me.lbl_inseriti.AutoSize = True
        Me.lbl_inseriti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lbl_inseriti.ForeColor = System.Drawing.Color.White
        Me.lbl_inseriti.Location = New System.Drawing.Point(170, 21)
        Me.lbl_inseriti.Name = "lbl_inseriti"
        Me.lbl_inseriti.Size = New System.Drawing.Size(13, 13)
        Me.lbl_inseriti.TabIndex = 908
        Me.lbl_inseriti.Text = "0"
        '
        'lbl_selezionati
        '
        Me.lbl_selezionati.AutoSize = True
        Me.lbl_selezionati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lbl_selezionati.ForeColor = System.Drawing.Color.White
        Me.lbl_selezionati.Location = New System.Drawing.Point(170, 3)
        Me.lbl_selezionati.Name = "lbl_selezionati"
        Me.lbl_selezionati.Size = New System.Drawing.Size(13, 13)
        Me.lbl_selezionati.TabIndex = 907
        Me.lbl_selezionati.Text = "0"
        '
        'lblNUmAggiornati
        '
        Me.lblNUmAggiornati.AutoSize = True
        Me.lblNUmAggiornati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNUmAggiornati.ForeColor = System.Drawing.Color.White
        Me.lblNUmAggiornati.Location = New System.Drawing.Point(7, 36)
        Me.lblNUmAggiornati.Name = "lblNUmAggiornati"
        Me.lblNUmAggiornati.Size = New System.Drawing.Size(141, 13)
        Me.lblNUmAggiornati.TabIndex = 906
        Me.lblNUmAggiornati.Text = "Num. elementi aggiornati:"
        '
        'lblNumSelezionati
        '
        Me.lblNumSelezionati.AutoSize = True
        Me.lblNumSelezionati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumSelezionati.ForeColor = System.Drawing.Color.White
        Me.lblNumSelezionati.Location = New System.Drawing.Point(6, 2)
        Me.lblNumSelezionati.Name = "lblNumSelezionati"
        Me.lblNumSelezionati.Size = New System.Drawing.Size(142, 13)
        Me.lblNumSelezionati.TabIndex = 904
        Me.lblNumSelezionati.Text = "Num. elementi selezionati:"
        '
        'lblNUmInseriti
        '
        Me.lblNUmInseriti.AutoSize = True
        Me.lblNUmInseriti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNUmInseriti.ForeColor = System.Drawing.Color.White
        Me.lblNUmInseriti.Location = New System.Drawing.Point(26, 19)
        Me.lblNUmInseriti.Name = "lblNUmInseriti"
        Me.lblNUmInseriti.Size = New System.Drawing.Size(122, 13)
        Me.lblNUmInseriti.TabIndex = 905
        Me.lblNUmInseriti.Text = "Num. elementi inseriti:"
        '
        'lblCompletato
        '
        Me.lblCompletato.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompletato.AutoSize = True
        Me.lblCompletato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCompletato.ForeColor = System.Drawing.Color.White
        Me.lblCompletato.Location = New System.Drawing.Point(639, 37)
        Me.lblCompletato.Name = "lblCompletato"
        Me.lblCompletato.Size = New System.Drawing.Size(70, 13)
        Me.lblCompletato.TabIndex = 816
        Me.lblCompletato.Text = "Completato!"
        Me.lblCompletato.Visible = False
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAvanzamento.AutoSize = True
        Me.lblAvanzamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblAvanzamento.ForeColor = System.Drawing.Color.White
        Me.lblAvanzamento.Location = New System.Drawing.Point(247, 37)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(106, 13)
        Me.lblAvanzamento.TabIndex = 815
        Me.lblAvanzamento.Text = "Stato trasferimento"
        Me.lblAvanzamento.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(247, 20)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(463, 15)
        Me.ProgressBar1.TabIndex = 814
        Me.ProgressBar1.Visible = False
        '
        'txtNumRighe
        '
        Me.txtNumRighe.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumRighe.Location = New System.Drawing.Point(740, 26)
        Me.txtNumRighe.Name = "txtNumRighe"
        Me.txtNumRighe.Size = New System.Drawing.Size(100, 22)
        Me.txtNumRighe.TabIndex = 722
        Me.txtNumRighe.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Button1.Location = New System.Drawing.Point(846, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 23)
        Me.Button1.TabIndex = 723
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.btnImportaDati)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.lblAvanzamento)
        Me.Panel2.Controls.Add(Me.lblCompletato)
        Me.Panel2.Location = New System.Drawing.Point(5, 612)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 60)
        Me.Panel2.TabIndex = 724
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
        Me.btnClose.Location = New System.Drawing.Point(856, 11)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(125, 40)
        Me.btnClose.TabIndex = 761
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnImportaDati
        '
        Me.btnImportaDati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportaDati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnImportaDati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImportaDati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImportaDati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportaDati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportaDati.ForeColor = System.Drawing.Color.Black
        Me.btnImportaDati.Image = My.Resources.Resources.w10_database_import_32px
        Me.btnImportaDati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportaDati.Location = New System.Drawing.Point(731, 11)
        Me.btnImportaDati.Name = "btnImportaDati"
        Me.btnImportaDati.Size = New System.Drawing.Size(125, 40)
        Me.btnImportaDati.TabIndex = 759
        Me.btnImportaDati.TabStop = False
        Me.btnImportaDati.Text = "Importa dati"
        Me.btnImportaDati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImportaDati.UseVisualStyleBackColor = False
        '
        'btnVisualizzaDati
        '
        Me.btnVisualizzaDati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizzaDati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisualizzaDati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisualizzaDati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizzaDati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisualizzaDati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizzaDati.ForeColor = System.Drawing.Color.Black
        Me.btnVisualizzaDati.Image = My.Resources.Resources.w10_excel_32px
        Me.btnVisualizzaDati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualizzaDati.Location = New System.Drawing.Point(509, 14)
        Me.btnVisualizzaDati.Name = "btnVisualizzaDati"
        Me.btnVisualizzaDati.Size = New System.Drawing.Size(125, 40)
        Me.btnVisualizzaDati.TabIndex = 760
        Me.btnVisualizzaDati.TabStop = False
        Me.btnVisualizzaDati.Text = "Visualizza file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da importare"
        Me.btnVisualizzaDati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizzaDati.UseVisualStyleBackColor = False
        '
        'btnCerca
        '
        Me.btnCerca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerca.Image = My.Resources.Resources.w10_search_25px
        Me.btnCerca.Location = New System.Drawing.Point(280, 20)
        Me.btnCerca.Name = "btnCerca"
        Me.btnCerca.Size = New System.Drawing.Size(30, 30)
        Me.btnCerca.TabIndex = 761
        Me.btnCerca.TabStop = False
        Me.btnCerca.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnVisualizzaDati)
        Me.Panel5.Controls.Add(Me.btnCerca)
        Me.Panel5.Controls.Add(Me.txtCodExc)
        Me.Panel5.Controls.Add(Me.txtPercorsoFile)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Controls.Add(Me.lblCancella)
        Me.Panel5.Controls.Add(Me.btnLeggiExcelEChiudiProcesso)
        Me.Panel5.Controls.Add(Me.opzVisualizzaFileExcel)
        Me.Panel5.Controls.Add(Me.txtNumRighe)
        Me.Panel5.Controls.Add(Me.cmbElencoFogli)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(5, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(992, 70)
        Me.Panel5.TabIndex = 763
        '
        'ImportaInAnagrafica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1002, 675)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportaInAnagrafica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VIsualizza dati"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCodExc As System.Windows.Forms.TextBox
    Friend WithEvents btnLeggiExcelEChiudiProcesso As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCancella As System.Windows.Forms.LinkLabel
    Friend WithEvents txtPercorsoFile As System.Windows.Forms.TextBox
    Friend WithEvents opzVisualizzaFileExcel As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmbElencoFogli As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbCAP As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbdataDiNascita As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbIndirizzo As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbCF As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbPiva As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbNome As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbCognome As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbRifPersona As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbRagSocNominativo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbCodice As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbWeb As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbEmail As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbFax As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbCellulare As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbTel2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbTelefono As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbCittà As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbComuneNascita As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbStato As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNazione As System.Windows.Forms.Label
    Friend WithEvents cmbNote As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmbIBAN As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmbBanca As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbScontoSuTotDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoContatto As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumRighe As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblCompletato As System.Windows.Forms.Label
    Friend WithEvents lblAvanzamento As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label33 As Label
    Friend WithEvents cmbPagamento As ComboBox
    Friend WithEvents cmbPEC As ComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents cmbCodiceDestinatario As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents cmbCondizUpdate As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lblNumSelezionati As Label
    Friend WithEvents lblNUmAggiornati As Label
    Friend WithEvents lblNUmInseriti As Label
    Public WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lbl_aggiornati As Label
    Friend WithEvents lbl_inseriti As Label
    Friend WithEvents lbl_selezionati As Label
    Friend WithEvents btnImportaDati As Button
    Friend WithEvents btnVisualizzaDati As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnCerca As Button
    Friend WithEvents Panel5 As Panel
End Class
