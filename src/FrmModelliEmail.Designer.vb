<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModelliEmail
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModelliEmail))
        Me.panScelta = New System.Windows.Forms.Panel()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnNuovoModello = New System.Windows.Forms.Button()
        Me.btnEliminaModello = New System.Windows.Forms.Button()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.seleziona = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ModelloEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkINviaConfermaDiRecapito = New System.Windows.Forms.CheckBox()
        Me.chkConfermaDiLettura = New System.Windows.Forms.CheckBox()
        Me.lblPriorità = New System.Windows.Forms.Label()
        Me.cmbPriorità = New System.Windows.Forms.ComboBox()
        Me.txtTestoEmail = New System.Windows.Forms.RichTextBox()
        Me.dgFileAllegati = New System.Windows.Forms.DataGridView()
        Me.col_IDallegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Percorso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ExpInFattPA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_IDModelloEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_EliminaAllegato = New System.Windows.Forms.DataGridViewImageColumn()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuOpzioniEmail = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuInviaConOutllok = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInviaConEvraLix = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHiudiMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAllegati = New System.Windows.Forms.Button()
        Me.nbrtxt = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grpAllegati = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkModelloPredef = New System.Windows.Forms.CheckBox()
        Me.txtOggetto = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuTag = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuInfo2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tag_MiaAzienda = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_MioIndirizzo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_MiaPartitaIva = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_MiaEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_MioNumeroFax = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_DestinatarioNome = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_DestinatarioPartitaIva = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_DestinatarioCodiceFiscale = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_DestinatarioIndirizzo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_DestinatarioEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tag_NumeroDocumento = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panPulsanti = New System.Windows.Forms.Panel()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCloseCL = New System.Windows.Forms.Button()
        Me.btnConfigurazione = New System.Windows.Forms.Button()
        Me.btnInviaEmail = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.panScelta.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuOpzioniEmail.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpAllegati.SuspendLayout()
        Me.MenuTag.SuspendLayout()
        Me.panPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'panScelta
        '
        Me.panScelta.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panScelta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panScelta.Controls.Add(Me.txtID)
        Me.panScelta.Controls.Add(Me.Label2)
        Me.panScelta.Controls.Add(Me.btnNuovoModello)
        Me.panScelta.Controls.Add(Me.btnEliminaModello)
        Me.panScelta.Controls.Add(Me.dgElenco)
        Me.panScelta.Location = New System.Drawing.Point(6, 3)
        Me.panScelta.Name = "panScelta"
        Me.panScelta.Size = New System.Drawing.Size(266, 516)
        Me.panScelta.TabIndex = 903
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(5, 5)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(22, 20)
        Me.txtID.TabIndex = 911
        Me.txtID.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(29, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 21)
        Me.Label2.TabIndex = 917
        Me.Label2.Text = "Modelli E-mail predefiniti"
        '
        'btnNuovoModello
        '
        Me.btnNuovoModello.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovoModello.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovoModello.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovoModello.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovoModello.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovoModello.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovoModello.ForeColor = System.Drawing.Color.Black
        Me.btnNuovoModello.Image = My.Resources.Resources.w10_add_22px
        Me.btnNuovoModello.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovoModello.Location = New System.Drawing.Point(8, 475)
        Me.btnNuovoModello.Name = "btnNuovoModello"
        Me.btnNuovoModello.Size = New System.Drawing.Size(81, 30)
        Me.btnNuovoModello.TabIndex = 919
        Me.btnNuovoModello.Text = "Nuovo"
        Me.btnNuovoModello.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovoModello.UseVisualStyleBackColor = False
        '
        'btnEliminaModello
        '
        Me.btnEliminaModello.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminaModello.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaModello.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaModello.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaModello.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaModello.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminaModello.ForeColor = System.Drawing.Color.Black
        Me.btnEliminaModello.Image = My.Resources.Resources.w10_trash_22px
        Me.btnEliminaModello.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaModello.Location = New System.Drawing.Point(170, 475)
        Me.btnEliminaModello.Name = "btnEliminaModello"
        Me.btnEliminaModello.Size = New System.Drawing.Size(81, 30)
        Me.btnEliminaModello.TabIndex = 918
        Me.btnEliminaModello.Text = "Elimina"
        Me.btnEliminaModello.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaModello.UseVisualStyleBackColor = False
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.AllowUserToResizeRows = False
        Me.dgElenco.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.seleziona, Me.ModelloEmail})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Location = New System.Drawing.Point(-1, 29)
        Me.dgElenco.MultiSelect = False
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElenco.RowTemplate.Height = 50
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElenco.Size = New System.Drawing.Size(266, 440)
        Me.dgElenco.TabIndex = 2
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'seleziona
        '
        Me.seleziona.HeaderText = "Seleziona"
        Me.seleziona.Image = My.Resources.Resources.img_SelectFalse
        Me.seleziona.MinimumWidth = 60
        Me.seleziona.Name = "seleziona"
        Me.seleziona.ReadOnly = True
        Me.seleziona.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.seleziona.Width = 60
        '
        'ModelloEmail
        '
        Me.ModelloEmail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ModelloEmail.DataPropertyName = "ModelloEmail"
        Me.ModelloEmail.HeaderText = "Modello Email"
        Me.ModelloEmail.Name = "ModelloEmail"
        Me.ModelloEmail.ReadOnly = True
        Me.ModelloEmail.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(6, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(657, 23)
        Me.Label4.TabIndex = 908
        Me.Label4.Text = "TESTO E-MAIL"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(6, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(657, 23)
        Me.Label3.TabIndex = 909
        Me.Label3.Text = "OGGETTO"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkINviaConfermaDiRecapito
        '
        Me.chkINviaConfermaDiRecapito.AutoSize = True
        Me.chkINviaConfermaDiRecapito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkINviaConfermaDiRecapito.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkINviaConfermaDiRecapito.ForeColor = System.Drawing.Color.White
        Me.chkINviaConfermaDiRecapito.Location = New System.Drawing.Point(320, 24)
        Me.chkINviaConfermaDiRecapito.Name = "chkINviaConfermaDiRecapito"
        Me.chkINviaConfermaDiRecapito.Size = New System.Drawing.Size(161, 17)
        Me.chkINviaConfermaDiRecapito.TabIndex = 908
        Me.chkINviaConfermaDiRecapito.Text = "Invia Conferma di recapito"
        Me.chkINviaConfermaDiRecapito.UseVisualStyleBackColor = True
        '
        'chkConfermaDiLettura
        '
        Me.chkConfermaDiLettura.AutoSize = True
        Me.chkConfermaDiLettura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkConfermaDiLettura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfermaDiLettura.ForeColor = System.Drawing.Color.White
        Me.chkConfermaDiLettura.Location = New System.Drawing.Point(320, 4)
        Me.chkConfermaDiLettura.Name = "chkConfermaDiLettura"
        Me.chkConfermaDiLettura.Size = New System.Drawing.Size(153, 17)
        Me.chkConfermaDiLettura.TabIndex = 907
        Me.chkConfermaDiLettura.Text = "Invia Conferma di lettura"
        Me.chkConfermaDiLettura.UseVisualStyleBackColor = True
        '
        'lblPriorità
        '
        Me.lblPriorità.AutoSize = True
        Me.lblPriorità.BackColor = System.Drawing.Color.Transparent
        Me.lblPriorità.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriorità.ForeColor = System.Drawing.Color.White
        Me.lblPriorità.Location = New System.Drawing.Point(494, 4)
        Me.lblPriorità.Name = "lblPriorità"
        Me.lblPriorità.Size = New System.Drawing.Size(44, 13)
        Me.lblPriorità.TabIndex = 906
        Me.lblPriorità.Text = "Priorità"
        Me.lblPriorità.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbPriorità
        '
        Me.cmbPriorità.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPriorità.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPriorità.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPriorità.ForeColor = System.Drawing.Color.White
        Me.cmbPriorità.FormattingEnabled = True
        Me.cmbPriorità.Items.AddRange(New Object() {"Normale", "Alta", "Bassa"})
        Me.cmbPriorità.Location = New System.Drawing.Point(496, 20)
        Me.cmbPriorità.Name = "cmbPriorità"
        Me.cmbPriorità.Size = New System.Drawing.Size(90, 21)
        Me.cmbPriorità.TabIndex = 905
        '
        'txtTestoEmail
        '
        Me.txtTestoEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestoEmail.Location = New System.Drawing.Point(6, 80)
        Me.txtTestoEmail.Name = "txtTestoEmail"
        Me.txtTestoEmail.Size = New System.Drawing.Size(659, 296)
        Me.txtTestoEmail.TabIndex = 910
        Me.txtTestoEmail.Text = ""
        '
        'dgFileAllegati
        '
        Me.dgFileAllegati.AllowUserToAddRows = False
        Me.dgFileAllegati.AllowUserToDeleteRows = False
        Me.dgFileAllegati.BackgroundColor = System.Drawing.SystemColors.Info
        Me.dgFileAllegati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgFileAllegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileAllegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDallegato, Me.col_NomeFile, Me.col_Percorso, Me.col_NomeTabella, Me.col_IDTabella, Me.col_ExpInFattPA, Me.col_IDModelloEmail, Me.col_EliminaAllegato})
        Me.dgFileAllegati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgFileAllegati.Location = New System.Drawing.Point(18, 24)
        Me.dgFileAllegati.Name = "dgFileAllegati"
        Me.dgFileAllegati.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFileAllegati.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgFileAllegati.RowHeadersVisible = False
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgFileAllegati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFileAllegati.Size = New System.Drawing.Size(513, 90)
        Me.dgFileAllegati.TabIndex = 2
        '
        'col_IDallegato
        '
        Me.col_IDallegato.HeaderText = "IDallegato"
        Me.col_IDallegato.Name = "col_IDallegato"
        Me.col_IDallegato.ReadOnly = True
        Me.col_IDallegato.Visible = False
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "Nome File"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.ReadOnly = True
        Me.col_NomeFile.Width = 400
        '
        'col_Percorso
        '
        Me.col_Percorso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Percorso.HeaderText = "Percorso Cartella del File"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.ReadOnly = True
        Me.col_Percorso.Visible = False
        '
        'col_NomeTabella
        '
        Me.col_NomeTabella.HeaderText = "Tabella"
        Me.col_NomeTabella.Name = "col_NomeTabella"
        Me.col_NomeTabella.ReadOnly = True
        Me.col_NomeTabella.Visible = False
        '
        'col_IDTabella
        '
        DataGridViewCellStyle15.NullValue = "0"
        Me.col_IDTabella.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_IDTabella.HeaderText = "IDTabella"
        Me.col_IDTabella.Name = "col_IDTabella"
        Me.col_IDTabella.ReadOnly = True
        Me.col_IDTabella.Visible = False
        '
        'col_ExpInFattPA
        '
        Me.col_ExpInFattPA.HeaderText = "Esporta In Fattura Elettronica"
        Me.col_ExpInFattPA.MinimumWidth = 70
        Me.col_ExpInFattPA.Name = "col_ExpInFattPA"
        Me.col_ExpInFattPA.ReadOnly = True
        Me.col_ExpInFattPA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ExpInFattPA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_ExpInFattPA.Visible = False
        Me.col_ExpInFattPA.Width = 75
        '
        'col_IDModelloEmail
        '
        Me.col_IDModelloEmail.HeaderText = "IDModelloEmail"
        Me.col_IDModelloEmail.Name = "col_IDModelloEmail"
        Me.col_IDModelloEmail.ReadOnly = True
        Me.col_IDModelloEmail.Visible = False
        '
        'col_EliminaAllegato
        '
        Me.col_EliminaAllegato.HeaderText = "Elimina"
        Me.col_EliminaAllegato.Image = My.Resources.Resources.img_del_in_dg
        Me.col_EliminaAllegato.MinimumWidth = 60
        Me.col_EliminaAllegato.Name = "col_EliminaAllegato"
        Me.col_EliminaAllegato.ReadOnly = True
        Me.col_EliminaAllegato.Width = 60
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuOpzioniEmail
        '
        Me.MenuOpzioniEmail.BackColor = System.Drawing.Color.White
        Me.MenuOpzioniEmail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInviaConOutllok, Me.MnuInviaConEvraLix, Me.MnuSetting, Me.CHiudiMenu})
        Me.MenuOpzioniEmail.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuOpzioniEmail.Name = "ContextMenuAnteprima"
        Me.MenuOpzioniEmail.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuOpzioniEmail.Size = New System.Drawing.Size(333, 92)
        '
        'MnuInviaConOutllok
        '
        Me.MnuInviaConOutllok.BackColor = System.Drawing.Color.White
        Me.MnuInviaConOutllok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuInviaConOutllok.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuInviaConOutllok.ForeColor = System.Drawing.Color.Navy
        Me.MnuInviaConOutllok.Name = "MnuInviaConOutllok"
        Me.MnuInviaConOutllok.Size = New System.Drawing.Size(332, 22)
        Me.MnuInviaConOutllok.Text = "- Invia tramite Microsoft Outlook installato su PC"
        '
        'MnuInviaConEvraLix
        '
        Me.MnuInviaConEvraLix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuInviaConEvraLix.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuInviaConEvraLix.ForeColor = System.Drawing.Color.Navy
        Me.MnuInviaConEvraLix.Name = "MnuInviaConEvraLix"
        Me.MnuInviaConEvraLix.Size = New System.Drawing.Size(332, 22)
        Me.MnuInviaConEvraLix.Text = "- Invia tramite Evralix"
        '
        'MnuSetting
        '
        Me.MnuSetting.Name = "MnuSetting"
        Me.MnuSetting.Size = New System.Drawing.Size(332, 22)
        Me.MnuSetting.Text = "- Impostazioni Account"
        '
        'CHiudiMenu
        '
        Me.CHiudiMenu.ForeColor = System.Drawing.Color.Red
        Me.CHiudiMenu.Name = "CHiudiMenu"
        Me.CHiudiMenu.Size = New System.Drawing.Size(332, 22)
        Me.CHiudiMenu.Text = "- Chiudi Menu"
        '
        'btnAllegati
        '
        Me.btnAllegati.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAllegati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAllegati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAllegati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAllegati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAllegati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllegati.ForeColor = System.Drawing.Color.Black
        Me.btnAllegati.Image = My.Resources.Resources.w10_settings_32px
        Me.btnAllegati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAllegati.Location = New System.Drawing.Point(540, 78)
        Me.btnAllegati.Name = "btnAllegati"
        Me.btnAllegati.Size = New System.Drawing.Size(110, 36)
        Me.btnAllegati.TabIndex = 916
        Me.btnAllegati.Text = "Impostaz. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Allegati"
        Me.btnAllegati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAllegati.UseVisualStyleBackColor = False
        '
        'nbrtxt
        '
        Me.nbrtxt.Location = New System.Drawing.Point(537, 48)
        Me.nbrtxt.Name = "nbrtxt"
        Me.nbrtxt.Size = New System.Drawing.Size(99, 20)
        Me.nbrtxt.TabIndex = 914
        Me.nbrtxt.Text = "1"
        Me.nbrtxt.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.grpAllegati)
        Me.Panel1.Controls.Add(Me.chkModelloPredef)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtOggetto)
        Me.Panel1.Controls.Add(Me.txtTestoEmail)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(275, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(671, 516)
        Me.Panel1.TabIndex = 916
        '
        'grpAllegati
        '
        Me.grpAllegati.BackColor = System.Drawing.SystemColors.Control
        Me.grpAllegati.Controls.Add(Me.btnAllegati)
        Me.grpAllegati.Controls.Add(Me.Label16)
        Me.grpAllegati.Controls.Add(Me.nbrtxt)
        Me.grpAllegati.Controls.Add(Me.dgFileAllegati)
        Me.grpAllegati.Location = New System.Drawing.Point(-1, 393)
        Me.grpAllegati.Name = "grpAllegati"
        Me.grpAllegati.Size = New System.Drawing.Size(671, 126)
        Me.grpAllegati.TabIndex = 918
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 15)
        Me.Label16.TabIndex = 672
        Me.Label16.Text = "Allegati"
        '
        'chkModelloPredef
        '
        Me.chkModelloPredef.AutoSize = True
        Me.chkModelloPredef.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.chkModelloPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModelloPredef.ForeColor = System.Drawing.Color.White
        Me.chkModelloPredef.Location = New System.Drawing.Point(15, 63)
        Me.chkModelloPredef.Name = "chkModelloPredef"
        Me.chkModelloPredef.Size = New System.Drawing.Size(158, 17)
        Me.chkModelloPredef.TabIndex = 909
        Me.chkModelloPredef.Text = "Imposta come predefinito"
        Me.chkModelloPredef.UseVisualStyleBackColor = False
        Me.chkModelloPredef.Visible = False
        '
        'txtOggetto
        '
        Me.txtOggetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOggetto.Location = New System.Drawing.Point(6, 30)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(659, 25)
        Me.txtOggetto.TabIndex = 917
        Me.txtOggetto.Text = ""
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(313, 377)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(347, 13)
        Me.Label1.TabIndex = 916
        Me.Label1.Text = "Nota: i nomi tra i tag # corrispondono a ai dati registrati in tabella"
        '
        'MenuTag
        '
        Me.MenuTag.BackColor = System.Drawing.SystemColors.Info
        Me.MenuTag.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfo2, Me.ToolStripSeparator2, Me.Tag_MiaAzienda, Me.Tag_MioIndirizzo, Me.Tag_MiaPartitaIva, Me.Tag_MiaEmail, Me.Tag_MioNumeroFax, Me.Tag_DestinatarioNome, Me.Tag_DestinatarioPartitaIva, Me.Tag_DestinatarioCodiceFiscale, Me.Tag_DestinatarioIndirizzo, Me.Tag_DestinatarioEmail, Me.Tag_NumeroDocumento})
        Me.MenuTag.Name = "ContextMenuStrip1"
        Me.MenuTag.Size = New System.Drawing.Size(224, 274)
        '
        'MnuInfo2
        '
        Me.MnuInfo2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuInfo2.ForeColor = System.Drawing.Color.Crimson
        Me.MnuInfo2.Name = "MnuInfo2"
        Me.MnuInfo2.Size = New System.Drawing.Size(223, 22)
        Me.MnuInfo2.Text = "Seleziona e inserisci i TAG"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(220, 6)
        '
        'Tag_MiaAzienda
        '
        Me.Tag_MiaAzienda.Name = "Tag_MiaAzienda"
        Me.Tag_MiaAzienda.Size = New System.Drawing.Size(223, 22)
        Me.Tag_MiaAzienda.Text = "#MiaAzienda#"
        '
        'Tag_MioIndirizzo
        '
        Me.Tag_MioIndirizzo.Name = "Tag_MioIndirizzo"
        Me.Tag_MioIndirizzo.Size = New System.Drawing.Size(223, 22)
        Me.Tag_MioIndirizzo.Text = "#MioIndirizzo#"
        '
        'Tag_MiaPartitaIva
        '
        Me.Tag_MiaPartitaIva.Name = "Tag_MiaPartitaIva"
        Me.Tag_MiaPartitaIva.Size = New System.Drawing.Size(223, 22)
        Me.Tag_MiaPartitaIva.Text = "#MiaPartitaIva#"
        '
        'Tag_MiaEmail
        '
        Me.Tag_MiaEmail.Name = "Tag_MiaEmail"
        Me.Tag_MiaEmail.Size = New System.Drawing.Size(223, 22)
        Me.Tag_MiaEmail.Text = "#MiaEmail#"
        '
        'Tag_MioNumeroFax
        '
        Me.Tag_MioNumeroFax.Name = "Tag_MioNumeroFax"
        Me.Tag_MioNumeroFax.Size = New System.Drawing.Size(223, 22)
        Me.Tag_MioNumeroFax.Text = "#MioNumeroFax#"
        '
        'Tag_DestinatarioNome
        '
        Me.Tag_DestinatarioNome.Name = "Tag_DestinatarioNome"
        Me.Tag_DestinatarioNome.Size = New System.Drawing.Size(223, 22)
        Me.Tag_DestinatarioNome.Text = "#DestinatarioNome#"
        '
        'Tag_DestinatarioPartitaIva
        '
        Me.Tag_DestinatarioPartitaIva.Name = "Tag_DestinatarioPartitaIva"
        Me.Tag_DestinatarioPartitaIva.Size = New System.Drawing.Size(223, 22)
        Me.Tag_DestinatarioPartitaIva.Text = "#DestinatarioPartitaIva#"
        '
        'Tag_DestinatarioCodiceFiscale
        '
        Me.Tag_DestinatarioCodiceFiscale.Name = "Tag_DestinatarioCodiceFiscale"
        Me.Tag_DestinatarioCodiceFiscale.Size = New System.Drawing.Size(223, 22)
        Me.Tag_DestinatarioCodiceFiscale.Text = "#DestinatarioCodiceFiscale#"
        '
        'Tag_DestinatarioIndirizzo
        '
        Me.Tag_DestinatarioIndirizzo.Name = "Tag_DestinatarioIndirizzo"
        Me.Tag_DestinatarioIndirizzo.Size = New System.Drawing.Size(223, 22)
        Me.Tag_DestinatarioIndirizzo.Text = "#DestinatarioIndirizzo#"
        '
        'Tag_DestinatarioEmail
        '
        Me.Tag_DestinatarioEmail.Name = "Tag_DestinatarioEmail"
        Me.Tag_DestinatarioEmail.Size = New System.Drawing.Size(223, 22)
        Me.Tag_DestinatarioEmail.Text = "#DestinatarioEmail#"
        '
        'Tag_NumeroDocumento
        '
        Me.Tag_NumeroDocumento.Name = "Tag_NumeroDocumento"
        Me.Tag_NumeroDocumento.Size = New System.Drawing.Size(223, 22)
        Me.Tag_NumeroDocumento.Text = "#NumeroDocumento#"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ModelloEmail"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Modello Email"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDallegato"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Nome File"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 400
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.HeaderText = "Percorso Cartella del File"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tabella"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle14.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn7.HeaderText = "IDTabella"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "IDModelloEmail"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'panPulsanti
        '
        Me.panPulsanti.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPulsanti.Controls.Add(Me.chkINviaConfermaDiRecapito)
        Me.panPulsanti.Controls.Add(Me.btnHelp)
        Me.panPulsanti.Controls.Add(Me.chkConfermaDiLettura)
        Me.panPulsanti.Controls.Add(Me.btnCloseCL)
        Me.panPulsanti.Controls.Add(Me.lblPriorità)
        Me.panPulsanti.Controls.Add(Me.btnConfigurazione)
        Me.panPulsanti.Controls.Add(Me.cmbPriorità)
        Me.panPulsanti.Controls.Add(Me.btnInviaEmail)
        Me.panPulsanti.Location = New System.Drawing.Point(6, 525)
        Me.panPulsanti.Name = "panPulsanti"
        Me.panPulsanti.Size = New System.Drawing.Size(940, 45)
        Me.panPulsanti.TabIndex = 917
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(8, 1)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 40)
        Me.btnHelp.TabIndex = 1000
        Me.btnHelp.Text = "Aiuto"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.Visible = False
        '
        'btnCloseCL
        '
        Me.btnCloseCL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseCL.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCloseCL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCloseCL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseCL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseCL.ForeColor = System.Drawing.Color.Black
        Me.btnCloseCL.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCloseCL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseCL.Location = New System.Drawing.Point(824, 1)
        Me.btnCloseCL.Name = "btnCloseCL"
        Me.btnCloseCL.Size = New System.Drawing.Size(110, 40)
        Me.btnCloseCL.TabIndex = 888
        Me.btnCloseCL.Text = "Chiudi"
        Me.btnCloseCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseCL.UseVisualStyleBackColor = False
        '
        'btnConfigurazione
        '
        Me.btnConfigurazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfigurazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfigurazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfigurazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfigurazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfigurazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigurazione.ForeColor = System.Drawing.Color.Black
        Me.btnConfigurazione.Image = My.Resources.Resources.w10_edit_user_32px
        Me.btnConfigurazione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfigurazione.Location = New System.Drawing.Point(714, 1)
        Me.btnConfigurazione.Name = "btnConfigurazione"
        Me.btnConfigurazione.Size = New System.Drawing.Size(110, 40)
        Me.btnConfigurazione.TabIndex = 889
        Me.btnConfigurazione.Text = "Configura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "account"
        Me.btnConfigurazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfigurazione.UseVisualStyleBackColor = False
        '
        'btnInviaEmail
        '
        Me.btnInviaEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaEmail.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInviaEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInviaEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInviaEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInviaEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInviaEmail.ForeColor = System.Drawing.Color.Black
        Me.btnInviaEmail.Image = My.Resources.Resources.w10_send_email_32px
        Me.btnInviaEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInviaEmail.Location = New System.Drawing.Point(604, 1)
        Me.btnInviaEmail.Name = "btnInviaEmail"
        Me.btnInviaEmail.Size = New System.Drawing.Size(110, 40)
        Me.btnInviaEmail.TabIndex = 890
        Me.btnInviaEmail.Text = "Invia E-mail"
        Me.btnInviaEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInviaEmail.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Seleziona"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.img_SelectFalse
        Me.DataGridViewImageColumn1.MinimumWidth = 60
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.Width = 60
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Elimina"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.img_del_in_dg
        Me.DataGridViewImageColumn2.MinimumWidth = 60
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Width = 60
        '
        'FrmModelliEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(953, 576)
        Me.Controls.Add(Me.panPulsanti)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panScelta)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmModelliEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modelli E mail"
        Me.panScelta.ResumeLayout(False)
        Me.panScelta.PerformLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuOpzioniEmail.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grpAllegati.ResumeLayout(False)
        Me.grpAllegati.PerformLayout()
        Me.MenuTag.ResumeLayout(False)
        Me.panPulsanti.ResumeLayout(False)
        Me.panPulsanti.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panScelta As Panel
    Friend WithEvents dgElenco As DataGridView
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtID As TextBox
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents seleziona As DataGridViewImageColumn
    Friend WithEvents ModelloEmail As DataGridViewTextBoxColumn
    Friend WithEvents dgFileAllegati As DataGridView
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents txtTestoEmail As RichTextBox
    Friend WithEvents MenuOpzioniEmail As ContextMenuStrip
    Friend WithEvents MnuInviaConOutllok As ToolStripMenuItem
    Friend WithEvents MnuInviaConEvraLix As ToolStripMenuItem
    Friend WithEvents MnuSetting As ToolStripMenuItem
    Friend WithEvents CHiudiMenu As ToolStripMenuItem
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents lblPriorità As Label
    Friend WithEvents cmbPriorità As ComboBox
    Friend WithEvents chkConfermaDiLettura As CheckBox
    Friend WithEvents DataGridViewImageColumn2 As DataGridViewImageColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents MenuTag As ContextMenuStrip
    Friend WithEvents MnuInfo2 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Tag_MiaAzienda As ToolStripMenuItem
    Friend WithEvents Tag_MioIndirizzo As ToolStripMenuItem
    Friend WithEvents Tag_MiaPartitaIva As ToolStripMenuItem
    Friend WithEvents Tag_MiaEmail As ToolStripMenuItem
    Friend WithEvents Tag_DestinatarioNome As ToolStripMenuItem
    Friend WithEvents Tag_DestinatarioPartitaIva As ToolStripMenuItem
    Friend WithEvents Tag_DestinatarioCodiceFiscale As ToolStripMenuItem
    Friend WithEvents Tag_DestinatarioIndirizzo As ToolStripMenuItem
    Friend WithEvents Tag_DestinatarioEmail As ToolStripMenuItem
    Friend WithEvents chkINviaConfermaDiRecapito As CheckBox
    Friend WithEvents nbrtxt As TextBox
    Friend WithEvents col_IDallegato As DataGridViewTextBoxColumn
    Friend WithEvents col_NomeFile As DataGridViewTextBoxColumn
    Friend WithEvents col_Percorso As DataGridViewTextBoxColumn
    Friend WithEvents col_NomeTabella As DataGridViewTextBoxColumn
    Friend WithEvents col_IDTabella As DataGridViewTextBoxColumn
    Friend WithEvents col_ExpInFattPA As DataGridViewCheckBoxColumn
    Friend WithEvents col_IDModelloEmail As DataGridViewTextBoxColumn
    Friend WithEvents col_EliminaAllegato As DataGridViewImageColumn
    Friend WithEvents Tag_MioNumeroFax As ToolStripMenuItem
    Friend WithEvents chkModelloPredef As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Tag_NumeroDocumento As ToolStripMenuItem
    Friend WithEvents txtOggetto As RichTextBox
    Friend WithEvents panPulsanti As Panel
    Friend WithEvents btnHelp As Button
    Friend WithEvents btnCloseCL As Button
    Friend WithEvents btnConfigurazione As Button
    Friend WithEvents btnInviaEmail As Button
    Friend WithEvents btnNuovoModello As Button
    Friend WithEvents btnEliminaModello As Button
    Friend WithEvents btnAllegati As Button
    Friend WithEvents grpAllegati As Panel
    Friend WithEvents Label16 As Label
End Class
