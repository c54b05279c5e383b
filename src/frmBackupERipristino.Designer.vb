<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupERipristino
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupERipristino))
        Me.dgAziende = New System.Windows.Forms.DataGridView()
        Me.IDAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.seleziona = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NomeArchivio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Denominazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PathDB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnSelPathPredef = New System.Windows.Forms.Button()
        Me.txtPercorsoPredefinito = New System.Windows.Forms.Label()
        Me.btnSelPathApp = New System.Windows.Forms.LinkLabel()
        Me.opzPathManuale = New System.Windows.Forms.RadioButton()
        Me.opzPathSalvato = New System.Windows.Forms.RadioButton()
        Me.lblTipoPostazione = New System.Windows.Forms.Label()
        Me.btnEseguiBackup = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnEseguiRestore = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.cmbdatabase = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControlBackup_Ripristino = New System.Windows.Forms.TabControl()
        Me.TabBackup = New System.Windows.Forms.TabPage()
        Me.TabRestore = New System.Windows.Forms.TabPage()
        Me.chkPostazioneServer = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkEseguiBackupAvvio = New System.Windows.Forms.CheckBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.dgAziende, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControlBackup_Ripristino.SuspendLayout()
        Me.TabBackup.SuspendLayout()
        Me.TabRestore.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgAziende
        '
        Me.dgAziende.AllowUserToAddRows = False
        Me.dgAziende.AllowUserToDeleteRows = False
        Me.dgAziende.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAziende.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgAziende.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAziende.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDAzienda, Me.seleziona, Me.NomeArchivio, Me.Denominazione, Me.PathDB})
        Me.dgAziende.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgAziende.Location = New System.Drawing.Point(7, 6)
        Me.dgAziende.MultiSelect = False
        Me.dgAziende.Name = "dgAziende"
        Me.dgAziende.RowHeadersVisible = False
        Me.dgAziende.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.dgAziende.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgAziende.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgAziende.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgAziende.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgAziende.RowTemplate.Height = 30
        Me.dgAziende.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAziende.Size = New System.Drawing.Size(605, 175)
        Me.dgAziende.TabIndex = 1
        '
        'IDAzienda
        '
        Me.IDAzienda.DataPropertyName = "IDAzienda"
        Me.IDAzienda.HeaderText = "IDAzienda"
        Me.IDAzienda.Name = "IDAzienda"
        Me.IDAzienda.ReadOnly = True
        Me.IDAzienda.Visible = False
        Me.IDAzienda.Width = 80
        '
        'seleziona
        '
        Me.seleziona.HeaderText = "seleziona"
        Me.seleziona.Name = "seleziona"
        Me.seleziona.Width = 70
        '
        'NomeArchivio
        '
        Me.NomeArchivio.DataPropertyName = "NomeArchivio"
        Me.NomeArchivio.HeaderText = "Nome Archivio"
        Me.NomeArchivio.Name = "NomeArchivio"
        Me.NomeArchivio.ReadOnly = True
        Me.NomeArchivio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NomeArchivio.Width = 200
        '
        'Denominazione
        '
        Me.Denominazione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Denominazione.DataPropertyName = "Denominazione"
        Me.Denominazione.HeaderText = "Denominazione"
        Me.Denominazione.Name = "Denominazione"
        Me.Denominazione.ReadOnly = True
        Me.Denominazione.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PathDB
        '
        Me.PathDB.DataPropertyName = "PathDB"
        Me.PathDB.HeaderText = "PathDB"
        Me.PathDB.Name = "PathDB"
        Me.PathDB.ReadOnly = True
        Me.PathDB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PathDB.Visible = False
        Me.PathDB.Width = 200
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.btnSelPathPredef)
        Me.GroupBox3.Controls.Add(Me.txtPercorsoPredefinito)
        Me.GroupBox3.Controls.Add(Me.btnSelPathApp)
        Me.GroupBox3.Controls.Add(Me.opzPathManuale)
        Me.GroupBox3.Controls.Add(Me.opzPathSalvato)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(7, 189)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(605, 144)
        Me.GroupBox3.TabIndex = 738
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Scegli dove salvare i file di backup sulla postazione Server"
        '
        'btnSelPathPredef
        '
        Me.btnSelPathPredef.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelPathPredef.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelPathPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelPathPredef.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelPathPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnSelPathPredef.Image = CType(resources.GetObject("btnSelPathPredef.Image"), System.Drawing.Image)
        Me.btnSelPathPredef.Location = New System.Drawing.Point(568, 67)
        Me.btnSelPathPredef.Name = "btnSelPathPredef"
        Me.btnSelPathPredef.Size = New System.Drawing.Size(30, 30)
        Me.btnSelPathPredef.TabIndex = 907
        Me.btnSelPathPredef.UseVisualStyleBackColor = False
        '
        'txtPercorsoPredefinito
        '
        Me.txtPercorsoPredefinito.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPercorsoPredefinito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercorsoPredefinito.Location = New System.Drawing.Point(27, 67)
        Me.txtPercorsoPredefinito.Name = "txtPercorsoPredefinito"
        Me.txtPercorsoPredefinito.Size = New System.Drawing.Size(535, 43)
        Me.txtPercorsoPredefinito.TabIndex = 906
        '
        'btnSelPathApp
        '
        Me.btnSelPathApp.ActiveLinkColor = System.Drawing.Color.DarkBlue
        Me.btnSelPathApp.AutoSize = True
        Me.btnSelPathApp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelPathApp.ForeColor = System.Drawing.Color.Blue
        Me.btnSelPathApp.LinkColor = System.Drawing.Color.Blue
        Me.btnSelPathApp.Location = New System.Drawing.Point(377, 46)
        Me.btnSelPathApp.Name = "btnSelPathApp"
        Me.btnSelPathApp.Size = New System.Drawing.Size(185, 17)
        Me.btnSelPathApp.TabIndex = 905
        Me.btnSelPathApp.TabStop = True
        Me.btnSelPathApp.Text = "Imposta percorso applicazione"
        Me.btnSelPathApp.Visible = False
        Me.btnSelPathApp.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'opzPathManuale
        '
        Me.opzPathManuale.AutoSize = True
        Me.opzPathManuale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPathManuale.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPathManuale.Location = New System.Drawing.Point(9, 113)
        Me.opzPathManuale.Name = "opzPathManuale"
        Me.opzPathManuale.Size = New System.Drawing.Size(120, 19)
        Me.opzPathManuale.TabIndex = 904
        Me.opzPathManuale.Text = "Percorso manuale"
        Me.opzPathManuale.UseVisualStyleBackColor = True
        '
        'opzPathSalvato
        '
        Me.opzPathSalvato.AutoSize = True
        Me.opzPathSalvato.Checked = True
        Me.opzPathSalvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPathSalvato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPathSalvato.Location = New System.Drawing.Point(9, 46)
        Me.opzPathSalvato.Name = "opzPathSalvato"
        Me.opzPathSalvato.Size = New System.Drawing.Size(132, 19)
        Me.opzPathSalvato.TabIndex = 1
        Me.opzPathSalvato.TabStop = True
        Me.opzPathSalvato.Text = "Percorso predefinito"
        Me.opzPathSalvato.UseVisualStyleBackColor = True
        '
        'lblTipoPostazione
        '
        Me.lblTipoPostazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblTipoPostazione.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoPostazione.ForeColor = System.Drawing.Color.White
        Me.lblTipoPostazione.Location = New System.Drawing.Point(7, 4)
        Me.lblTipoPostazione.Name = "lblTipoPostazione"
        Me.lblTipoPostazione.Size = New System.Drawing.Size(626, 21)
        Me.lblTipoPostazione.TabIndex = 901
        Me.lblTipoPostazione.Text = "Postazione Client"
        Me.lblTipoPostazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnEseguiBackup
        '
        Me.btnEseguiBackup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEseguiBackup.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEseguiBackup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEseguiBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEseguiBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEseguiBackup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEseguiBackup.ForeColor = System.Drawing.Color.Black
        Me.btnEseguiBackup.Image = My.Resources.Resources.w10_data_backup_32px
        Me.btnEseguiBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEseguiBackup.Location = New System.Drawing.Point(365, 8)
        Me.btnEseguiBackup.Name = "btnEseguiBackup"
        Me.btnEseguiBackup.Size = New System.Drawing.Size(126, 40)
        Me.btnEseguiBackup.TabIndex = 902
        Me.btnEseguiBackup.Text = "Esegui backup"
        Me.btnEseguiBackup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEseguiBackup.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.btnEseguiRestore)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Controls.Add(Me.cmbdatabase)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(605, 361)
        Me.GroupBox2.TabIndex = 744
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ripristino Database"
        '
        'btnEseguiRestore
        '
        Me.btnEseguiRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEseguiRestore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEseguiRestore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEseguiRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEseguiRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEseguiRestore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnEseguiRestore.ForeColor = System.Drawing.Color.Black
        Me.btnEseguiRestore.Image = My.Resources.Resources.w10_database_restore_32px
        Me.btnEseguiRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEseguiRestore.Location = New System.Drawing.Point(478, 26)
        Me.btnEseguiRestore.Name = "btnEseguiRestore"
        Me.btnEseguiRestore.Size = New System.Drawing.Size(114, 44)
        Me.btnEseguiRestore.TabIndex = 902
        Me.btnEseguiRestore.Text = "Esegui" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ripristino"
        Me.btnEseguiRestore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEseguiRestore.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 15)
        Me.Label2.TabIndex = 747
        Me.Label2.Text = "Seleziona Database"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.GhostWhite
        Me.ProgressBar1.Location = New System.Drawing.Point(141, 66)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(331, 23)
        Me.ProgressBar1.TabIndex = 746
        Me.ProgressBar1.Visible = False
        '
        'cmbdatabase
        '
        Me.cmbdatabase.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbdatabase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbdatabase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdatabase.FormattingEnabled = True
        Me.cmbdatabase.Location = New System.Drawing.Point(141, 36)
        Me.cmbdatabase.Name = "cmbdatabase"
        Me.cmbdatabase.Size = New System.Drawing.Size(331, 25)
        Me.cmbdatabase.TabIndex = 746
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Seleziona il file di backup..."
        Me.OpenFileDialog1.Filter = "Bakup files (*.Bak)|*.Bak"
        Me.OpenFileDialog1.Title = "Ripristina database"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Bakup files (*.Bak)|*.Bak"
        '
        'Timer1
        '
        '
        'TabControlBackup_Ripristino
        '
        Me.TabControlBackup_Ripristino.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControlBackup_Ripristino.Controls.Add(Me.TabBackup)
        Me.TabControlBackup_Ripristino.Controls.Add(Me.TabRestore)
        Me.TabControlBackup_Ripristino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlBackup_Ripristino.Location = New System.Drawing.Point(7, 28)
        Me.TabControlBackup_Ripristino.Name = "TabControlBackup_Ripristino"
        Me.TabControlBackup_Ripristino.SelectedIndex = 0
        Me.TabControlBackup_Ripristino.Size = New System.Drawing.Size(626, 367)
        Me.TabControlBackup_Ripristino.TabIndex = 747
        '
        'TabBackup
        '
        Me.TabBackup.BackColor = System.Drawing.Color.GhostWhite
        Me.TabBackup.Controls.Add(Me.dgAziende)
        Me.TabBackup.Controls.Add(Me.GroupBox3)
        Me.TabBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabBackup.Location = New System.Drawing.Point(4, 25)
        Me.TabBackup.Name = "TabBackup"
        Me.TabBackup.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBackup.Size = New System.Drawing.Size(618, 338)
        Me.TabBackup.TabIndex = 0
        Me.TabBackup.Text = "Backup"
        '
        'TabRestore
        '
        Me.TabRestore.BackColor = System.Drawing.Color.GhostWhite
        Me.TabRestore.Controls.Add(Me.GroupBox2)
        Me.TabRestore.Location = New System.Drawing.Point(4, 25)
        Me.TabRestore.Name = "TabRestore"
        Me.TabRestore.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRestore.Size = New System.Drawing.Size(618, 338)
        Me.TabRestore.TabIndex = 1
        Me.TabRestore.Text = "Ripristino"
        '
        'chkPostazioneServer
        '
        Me.chkPostazioneServer.AutoSize = True
        Me.chkPostazioneServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkPostazioneServer.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPostazioneServer.ForeColor = System.Drawing.Color.White
        Me.chkPostazioneServer.Location = New System.Drawing.Point(5, 7)
        Me.chkPostazioneServer.Name = "chkPostazioneServer"
        Me.chkPostazioneServer.Size = New System.Drawing.Size(227, 21)
        Me.chkPostazioneServer.TabIndex = 748
        Me.chkPostazioneServer.Text = "Imposta come postazione Server"
        Me.chkPostazioneServer.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.chkEseguiBackupAvvio)
        Me.Panel2.Controls.Add(Me.btnHelp)
        Me.Panel2.Controls.Add(Me.btnChiudi)
        Me.Panel2.Controls.Add(Me.btnEseguiBackup)
        Me.Panel2.Controls.Add(Me.chkPostazioneServer)
        Me.Panel2.Location = New System.Drawing.Point(7, 397)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(626, 55)
        Me.Panel2.TabIndex = 902
        '
        'chkEseguiBackupAvvio
        '
        Me.chkEseguiBackupAvvio.AutoSize = True
        Me.chkEseguiBackupAvvio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkEseguiBackupAvvio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEseguiBackupAvvio.ForeColor = System.Drawing.Color.White
        Me.chkEseguiBackupAvvio.Location = New System.Drawing.Point(5, 31)
        Me.chkEseguiBackupAvvio.Name = "chkEseguiBackupAvvio"
        Me.chkEseguiBackupAvvio.Size = New System.Drawing.Size(200, 21)
        Me.chkEseguiBackupAvvio.TabIndex = 903
        Me.chkEseguiBackupAvvio.Text = "Esegui Backup ad ogni avvio"
        Me.chkEseguiBackupAvvio.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(275, 8)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(90, 40)
        Me.btnHelp.TabIndex = 902
        Me.btnHelp.Text = "Aiuto"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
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
        Me.btnChiudi.Image = My.Resources.Resources.w10_return_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(491, 8)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(126, 40)
        Me.btnChiudi.TabIndex = 537
        Me.btnChiudi.Text = "Annulla"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDAzienda"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDAzienda"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NomeArchivio"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nome Archivio"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Denominazione"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Denominazione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "PathDB"
        Me.DataGridViewTextBoxColumn4.HeaderText = "PathDB"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'frmBackupERipristino
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(640, 456)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabControlBackup_Ripristino)
        Me.Controls.Add(Me.lblTipoPostazione)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupERipristino"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup e Ripristino Archivi"
        CType(Me.dgAziende, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControlBackup_Ripristino.ResumeLayout(False)
        Me.TabBackup.ResumeLayout(False)
        Me.TabRestore.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgAziende As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents opzPathSalvato As System.Windows.Forms.RadioButton
    Friend WithEvents cmbdatabase As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents IDAzienda As DataGridViewTextBoxColumn
    Friend WithEvents seleziona As DataGridViewCheckBoxColumn
    Friend WithEvents NomeArchivio As DataGridViewTextBoxColumn
    Friend WithEvents Denominazione As DataGridViewTextBoxColumn
    Friend WithEvents PathDB As DataGridViewTextBoxColumn
    Friend WithEvents TabControlBackup_Ripristino As TabControl
    Friend WithEvents TabBackup As TabPage
    Friend WithEvents TabRestore As TabPage
    Friend WithEvents chkPostazioneServer As CheckBox
    Friend WithEvents lblTipoPostazione As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnChiudi As Button
    Friend WithEvents btnHelp As Button
    Friend WithEvents btnEseguiBackup As Button
    Friend WithEvents btnEseguiRestore As Button
    Friend WithEvents opzPathManuale As RadioButton
    Friend WithEvents btnSelPathApp As LinkLabel
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents chkEseguiBackupAvvio As CheckBox
    Friend WithEvents txtPercorsoPredefinito As Label
    Friend WithEvents btnSelPathPredef As Button
End Class
