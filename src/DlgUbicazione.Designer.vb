<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgUbicazione
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgUbicazione))
        Me.txtIDUbicazione = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizioneUbic = New System.Windows.Forms.TextBox()
        Me.txtPosizione = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtValoreCellaUbicazione = New System.Windows.Forms.TextBox()
        Me.btnAggiungiUbicazione = New System.Windows.Forms.Button()
        Me.dg_Ubicazione = New System.Windows.Forms.DataGridView()
        Me.IDUbicazione_ub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino_ub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_ub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_AddUbicazione = New System.Windows.Forms.DataGridViewImageColumn()
        Me.col_DelUbicazione = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgPosizione = New System.Windows.Forms.DataGridView()
        Me.IDPosizione_pos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino_pos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DescrizionePosizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_AddPosizione = New System.Windows.Forms.DataGridViewImageColumn()
        Me.col_DelPosizione = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnAggiungiPosizione = New System.Windows.Forms.Button()
        Me.txtValoreCellaPosizione = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnEscludiUbicazione = New System.Windows.Forms.Button()
        Me.txtUbicazionePosizioneScelta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIDUbicazioneArt = New System.Windows.Forms.TextBox()
        Me.txtIDPosizione = New System.Windows.Forms.TextBox()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.dgRiepilogoPosizioni = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo_riep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMagazzino_riep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Magazzino_riep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_riep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizionePosizione_riep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DelPosizioneInMag = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnMagazzino = New System.Windows.Forms.Button()
        Me.Panelpulsanti = New System.Windows.Forms.Panel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn4 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn5 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel2.SuspendLayout()
        CType(Me.dg_Ubicazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPosizione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgRiepilogoPosizioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panelpulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIDUbicazione
        '
        Me.txtIDUbicazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDUbicazione.Location = New System.Drawing.Point(306, 23)
        Me.txtIDUbicazione.Name = "txtIDUbicazione"
        Me.txtIDUbicazione.Size = New System.Drawing.Size(62, 22)
        Me.txtIDUbicazione.TabIndex = 125
        Me.txtIDUbicazione.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(7, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(188, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Inserimento nuova voce ubicazione"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(8, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Inserimento nuova voce descrizione posizione / ripiano"
        '
        'txtDescrizioneUbic
        '
        Me.txtDescrizioneUbic.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizioneUbic.Location = New System.Drawing.Point(7, 49)
        Me.txtDescrizioneUbic.MaxLength = 100
        Me.txtDescrizioneUbic.Name = "txtDescrizioneUbic"
        Me.txtDescrizioneUbic.Size = New System.Drawing.Size(238, 22)
        Me.txtDescrizioneUbic.TabIndex = 2
        '
        'txtPosizione
        '
        Me.txtPosizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPosizione.Location = New System.Drawing.Point(8, 49)
        Me.txtPosizione.MaxLength = 300
        Me.txtPosizione.Name = "txtPosizione"
        Me.txtPosizione.Size = New System.Drawing.Size(343, 22)
        Me.txtPosizione.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtValoreCellaUbicazione)
        Me.Panel2.Controls.Add(Me.btnAggiungiUbicazione)
        Me.Panel2.Controls.Add(Me.dg_Ubicazione)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtDescrizioneUbic)
        Me.Panel2.Location = New System.Drawing.Point(4, 214)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(301, 333)
        Me.Panel2.TabIndex = 144
        '
        'txtValoreCellaUbicazione
        '
        Me.txtValoreCellaUbicazione.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCellaUbicazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtValoreCellaUbicazione.Location = New System.Drawing.Point(160, 4)
        Me.txtValoreCellaUbicazione.Name = "txtValoreCellaUbicazione"
        Me.txtValoreCellaUbicazione.Size = New System.Drawing.Size(85, 22)
        Me.txtValoreCellaUbicazione.TabIndex = 705
        Me.txtValoreCellaUbicazione.Visible = False
        '
        'btnAggiungiUbicazione
        '
        Me.btnAggiungiUbicazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiUbicazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAggiungiUbicazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiUbicazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiUbicazione.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAggiungiUbicazione.Location = New System.Drawing.Point(251, 45)
        Me.btnAggiungiUbicazione.Name = "btnAggiungiUbicazione"
        Me.btnAggiungiUbicazione.Size = New System.Drawing.Size(43, 31)
        Me.btnAggiungiUbicazione.TabIndex = 496
        Me.btnAggiungiUbicazione.UseVisualStyleBackColor = False
        '
        'dg_Ubicazione
        '
        Me.dg_Ubicazione.AllowUserToAddRows = False
        Me.dg_Ubicazione.AllowUserToDeleteRows = False
        Me.dg_Ubicazione.BackgroundColor = System.Drawing.Color.White
        Me.dg_Ubicazione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_Ubicazione.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDUbicazione_ub, Me.IDMagazzino_ub, Me.Descrizione_ub, Me.col_AddUbicazione, Me.col_DelUbicazione})
        Me.dg_Ubicazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dg_Ubicazione.Location = New System.Drawing.Point(7, 82)
        Me.dg_Ubicazione.Name = "dg_Ubicazione"
        Me.dg_Ubicazione.RowHeadersVisible = False
        Me.dg_Ubicazione.Size = New System.Drawing.Size(287, 238)
        Me.dg_Ubicazione.TabIndex = 128
        '
        'IDUbicazione_ub
        '
        Me.IDUbicazione_ub.DataPropertyName = "IDUbicazione"
        Me.IDUbicazione_ub.HeaderText = "IDUbicazione"
        Me.IDUbicazione_ub.Name = "IDUbicazione_ub"
        Me.IDUbicazione_ub.Visible = False
        Me.IDUbicazione_ub.Width = 50
        '
        'IDMagazzino_ub
        '
        Me.IDMagazzino_ub.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino_ub.HeaderText = "IDMagazzino"
        Me.IDMagazzino_ub.Name = "IDMagazzino_ub"
        Me.IDMagazzino_ub.Visible = False
        '
        'Descrizione_ub
        '
        Me.Descrizione_ub.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione_ub.DataPropertyName = "Descrizione"
        Me.Descrizione_ub.HeaderText = "Descrizione"
        Me.Descrizione_ub.Name = "Descrizione_ub"
        '
        'col_AddUbicazione
        '
        Me.col_AddUbicazione.HeaderText = "Seleziona"
        Me.col_AddUbicazione.Image = My.Resources.Resources.img_apply_in_dg
        Me.col_AddUbicazione.MinimumWidth = 60
        Me.col_AddUbicazione.Name = "col_AddUbicazione"
        Me.col_AddUbicazione.Width = 60
        '
        'col_DelUbicazione
        '
        Me.col_DelUbicazione.HeaderText = "Elimina"
        Me.col_DelUbicazione.Image = My.Resources.Resources.img_del_in_dg
        Me.col_DelUbicazione.MinimumWidth = 50
        Me.col_DelUbicazione.Name = "col_DelUbicazione"
        Me.col_DelUbicazione.Width = 50
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 21)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Ubicazione"
        '
        'dgPosizione
        '
        Me.dgPosizione.AllowUserToAddRows = False
        Me.dgPosizione.AllowUserToDeleteRows = False
        Me.dgPosizione.BackgroundColor = System.Drawing.Color.White
        Me.dgPosizione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPosizione.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDPosizione_pos, Me.IDMagazzino_pos, Me.col_DescrizionePosizione, Me.col_AddPosizione, Me.col_DelPosizione})
        Me.dgPosizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgPosizione.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgPosizione.Location = New System.Drawing.Point(8, 82)
        Me.dgPosizione.MultiSelect = False
        Me.dgPosizione.Name = "dgPosizione"
        Me.dgPosizione.RowHeadersVisible = False
        Me.dgPosizione.RowHeadersWidth = 4
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.PaleTurquoise
        Me.dgPosizione.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgPosizione.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.dgPosizione.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgPosizione.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgPosizione.RowTemplate.Height = 18
        Me.dgPosizione.Size = New System.Drawing.Size(390, 238)
        Me.dgPosizione.TabIndex = 145
        '
        'IDPosizione_pos
        '
        Me.IDPosizione_pos.DataPropertyName = "IDPosizione"
        Me.IDPosizione_pos.HeaderText = "IDPosizione"
        Me.IDPosizione_pos.Name = "IDPosizione_pos"
        Me.IDPosizione_pos.Visible = False
        Me.IDPosizione_pos.Width = 80
        '
        'IDMagazzino_pos
        '
        Me.IDMagazzino_pos.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino_pos.HeaderText = "IDMagazzino"
        Me.IDMagazzino_pos.Name = "IDMagazzino_pos"
        Me.IDMagazzino_pos.Visible = False
        Me.IDMagazzino_pos.Width = 80
        '
        'col_DescrizionePosizione
        '
        Me.col_DescrizionePosizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_DescrizionePosizione.DataPropertyName = "DescrizionePosizione"
        Me.col_DescrizionePosizione.HeaderText = "Descrizione"
        Me.col_DescrizionePosizione.Name = "col_DescrizionePosizione"
        '
        'col_AddPosizione
        '
        Me.col_AddPosizione.HeaderText = "Seleziona"
        Me.col_AddPosizione.Image = My.Resources.Resources.img_apply_in_dg
        Me.col_AddPosizione.MinimumWidth = 60
        Me.col_AddPosizione.Name = "col_AddPosizione"
        Me.col_AddPosizione.Width = 60
        '
        'col_DelPosizione
        '
        Me.col_DelPosizione.HeaderText = "Elimina"
        Me.col_DelPosizione.Image = My.Resources.Resources.img_del_in_dg
        Me.col_DelPosizione.MinimumWidth = 50
        Me.col_DelPosizione.Name = "col_DelPosizione"
        Me.col_DelPosizione.ReadOnly = True
        Me.col_DelPosizione.Width = 50
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnAggiungiPosizione)
        Me.Panel3.Controls.Add(Me.txtValoreCellaPosizione)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.dgPosizione)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtPosizione)
        Me.Panel3.Location = New System.Drawing.Point(311, 214)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(406, 333)
        Me.Panel3.TabIndex = 146
        '
        'btnAggiungiPosizione
        '
        Me.btnAggiungiPosizione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiPosizione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAggiungiPosizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiPosizione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiPosizione.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAggiungiPosizione.Location = New System.Drawing.Point(355, 45)
        Me.btnAggiungiPosizione.Name = "btnAggiungiPosizione"
        Me.btnAggiungiPosizione.Size = New System.Drawing.Size(43, 31)
        Me.btnAggiungiPosizione.TabIndex = 497
        Me.btnAggiungiPosizione.UseVisualStyleBackColor = False
        '
        'txtValoreCellaPosizione
        '
        Me.txtValoreCellaPosizione.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCellaPosizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtValoreCellaPosizione.Location = New System.Drawing.Point(282, 9)
        Me.txtValoreCellaPosizione.Name = "txtValoreCellaPosizione"
        Me.txtValoreCellaPosizione.Size = New System.Drawing.Size(85, 22)
        Me.txtValoreCellaPosizione.TabIndex = 706
        Me.txtValoreCellaPosizione.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 21)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "Posizione"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnEscludiUbicazione)
        Me.Panel1.Controls.Add(Me.txtUbicazionePosizioneScelta)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(4, 553)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(713, 66)
        Me.Panel1.TabIndex = 147
        '
        'btnEscludiUbicazione
        '
        Me.btnEscludiUbicazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscludiUbicazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEscludiUbicazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEscludiUbicazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEscludiUbicazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscludiUbicazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEscludiUbicazione.ForeColor = System.Drawing.Color.Black
        Me.btnEscludiUbicazione.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnEscludiUbicazione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEscludiUbicazione.Location = New System.Drawing.Point(593, 17)
        Me.btnEscludiUbicazione.Name = "btnEscludiUbicazione"
        Me.btnEscludiUbicazione.Size = New System.Drawing.Size(110, 40)
        Me.btnEscludiUbicazione.TabIndex = 687
        Me.btnEscludiUbicazione.Text = "Escludi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "posizione"
        Me.btnEscludiUbicazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEscludiUbicazione.UseVisualStyleBackColor = False
        '
        'txtUbicazionePosizioneScelta
        '
        Me.txtUbicazionePosizioneScelta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtUbicazionePosizioneScelta.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.txtUbicazionePosizioneScelta.Location = New System.Drawing.Point(10, 26)
        Me.txtUbicazionePosizioneScelta.MaxLength = 100
        Me.txtUbicazionePosizioneScelta.Name = "txtUbicazionePosizioneScelta"
        Me.txtUbicazionePosizioneScelta.ReadOnly = True
        Me.txtUbicazionePosizioneScelta.Size = New System.Drawing.Size(579, 22)
        Me.txtUbicazionePosizioneScelta.TabIndex = 501
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(10, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(328, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Ubicazione e posizione dell'articolo in magazzino selezionata: "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(187, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 13)
        Me.Label9.TabIndex = 608
        Me.Label9.Text = "IDUbicazioneArt"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(297, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 607
        Me.Label8.Text = "IDUbicazione"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(402, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 606
        Me.Label7.Text = "IDPosizione"
        Me.Label7.Visible = False
        '
        'txtIDUbicazioneArt
        '
        Me.txtIDUbicazioneArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDUbicazioneArt.Location = New System.Drawing.Point(215, 23)
        Me.txtIDUbicazioneArt.Name = "txtIDUbicazioneArt"
        Me.txtIDUbicazioneArt.Size = New System.Drawing.Size(60, 22)
        Me.txtIDUbicazioneArt.TabIndex = 605
        Me.txtIDUbicazioneArt.Visible = False
        '
        'txtIDPosizione
        '
        Me.txtIDPosizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDPosizione.Location = New System.Drawing.Point(405, 23)
        Me.txtIDPosizione.Name = "txtIDPosizione"
        Me.txtIDPosizione.Size = New System.Drawing.Size(62, 22)
        Me.txtIDPosizione.TabIndex = 502
        Me.txtIDPosizione.Visible = False
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(8, 28)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(260, 21)
        Me.cmbMagazzino.TabIndex = 490
        Me.cmbMagazzino.TabStop = False
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(10, 8)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(197, 13)
        Me.Label61.TabIndex = 491
        Me.Label61.Text = "Seleziona il Magazzino di riferimento"
        '
        'dgRiepilogoPosizioni
        '
        Me.dgRiepilogoPosizioni.AllowUserToAddRows = False
        Me.dgRiepilogoPosizioni.AllowUserToDeleteRows = False
        Me.dgRiepilogoPosizioni.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgRiepilogoPosizioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRiepilogoPosizioni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.IDArticolo_riep, Me.IDMagazzino_riep, Me.Magazzino_riep, Me.Descrizione_riep, Me.DescrizionePosizione_riep, Me.col_DelPosizioneInMag})
        Me.dgRiepilogoPosizioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgRiepilogoPosizioni.Location = New System.Drawing.Point(7, 90)
        Me.dgRiepilogoPosizioni.Name = "dgRiepilogoPosizioni"
        Me.dgRiepilogoPosizioni.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgRiepilogoPosizioni.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgRiepilogoPosizioni.RowHeadersVisible = False
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgRiepilogoPosizioni.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgRiepilogoPosizioni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRiepilogoPosizioni.Size = New System.Drawing.Size(698, 99)
        Me.dgRiepilogoPosizioni.TabIndex = 493
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 50
        '
        'IDArticolo_riep
        '
        Me.IDArticolo_riep.DataPropertyName = "IDArticolo"
        Me.IDArticolo_riep.HeaderText = "IDArticolo"
        Me.IDArticolo_riep.Name = "IDArticolo_riep"
        Me.IDArticolo_riep.ReadOnly = True
        Me.IDArticolo_riep.Visible = False
        '
        'IDMagazzino_riep
        '
        Me.IDMagazzino_riep.DataPropertyName = "IDMagazzino"
        Me.IDMagazzino_riep.HeaderText = "IDMagazzino"
        Me.IDMagazzino_riep.Name = "IDMagazzino_riep"
        Me.IDMagazzino_riep.ReadOnly = True
        Me.IDMagazzino_riep.Visible = False
        '
        'Magazzino_riep
        '
        Me.Magazzino_riep.DataPropertyName = "Magazzino"
        Me.Magazzino_riep.HeaderText = "Magazzino"
        Me.Magazzino_riep.Name = "Magazzino_riep"
        Me.Magazzino_riep.ReadOnly = True
        Me.Magazzino_riep.Width = 200
        '
        'Descrizione_riep
        '
        Me.Descrizione_riep.DataPropertyName = "Descrizione"
        Me.Descrizione_riep.HeaderText = "Ubicazione"
        Me.Descrizione_riep.Name = "Descrizione_riep"
        Me.Descrizione_riep.ReadOnly = True
        Me.Descrizione_riep.Width = 200
        '
        'DescrizionePosizione_riep
        '
        Me.DescrizionePosizione_riep.DataPropertyName = "DescrizionePosizione"
        Me.DescrizionePosizione_riep.HeaderText = "Posizione"
        Me.DescrizionePosizione_riep.Name = "DescrizionePosizione_riep"
        Me.DescrizionePosizione_riep.ReadOnly = True
        Me.DescrizionePosizione_riep.Width = 200
        '
        'col_DelPosizioneInMag
        '
        Me.col_DelPosizioneInMag.HeaderText = "Elimina"
        Me.col_DelPosizioneInMag.Image = My.Resources.Resources.img_del_in_dg
        Me.col_DelPosizioneInMag.MinimumWidth = 50
        Me.col_DelPosizioneInMag.Name = "col_DelPosizioneInMag"
        Me.col_DelPosizioneInMag.ReadOnly = True
        Me.col_DelPosizioneInMag.Width = 50
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(6, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(178, 21)
        Me.Label6.TabIndex = 494
        Me.Label6.Text = "Posizioni per Magazzino"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnMagazzino)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.dgRiepilogoPosizioni)
        Me.Panel4.Controls.Add(Me.Label61)
        Me.Panel4.Controls.Add(Me.cmbMagazzino)
        Me.Panel4.Location = New System.Drawing.Point(4, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(713, 205)
        Me.Panel4.TabIndex = 148
        '
        'btnMagazzino
        '
        Me.btnMagazzino.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMagazzino.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMagazzino.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMagazzino.Image = My.Resources.Resources.w10_search_25px
        Me.btnMagazzino.Location = New System.Drawing.Point(274, 23)
        Me.btnMagazzino.Name = "btnMagazzino"
        Me.btnMagazzino.Size = New System.Drawing.Size(30, 30)
        Me.btnMagazzino.TabIndex = 495
        Me.btnMagazzino.UseVisualStyleBackColor = False
        '
        'Panelpulsanti
        '
        Me.Panelpulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panelpulsanti.Controls.Add(Me.btnConferma)
        Me.Panelpulsanti.Controls.Add(Me.Label9)
        Me.Panelpulsanti.Controls.Add(Me.btnAnnulla)
        Me.Panelpulsanti.Controls.Add(Me.Label8)
        Me.Panelpulsanti.Controls.Add(Me.txtIDPosizione)
        Me.Panelpulsanti.Controls.Add(Me.Label7)
        Me.Panelpulsanti.Controls.Add(Me.txtIDUbicazione)
        Me.Panelpulsanti.Controls.Add(Me.txtIDUbicazioneArt)
        Me.Panelpulsanti.Location = New System.Drawing.Point(4, 625)
        Me.Panelpulsanti.Name = "Panelpulsanti"
        Me.Panelpulsanti.Size = New System.Drawing.Size(713, 51)
        Me.Panelpulsanti.TabIndex = 471
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_save_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(485, 5)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 686
        Me.btnConferma.Text = "Salva"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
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
        Me.btnAnnulla.Location = New System.Drawing.Point(595, 5)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 687
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Aggiungi"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.img_apply_in_dg
        Me.DataGridViewImageColumn1.MinimumWidth = 55
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 55
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Elimina"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.img_del_in_dg
        Me.DataGridViewImageColumn2.MinimumWidth = 50
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Width = 50
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.HeaderText = "Aggiungi"
        Me.DataGridViewImageColumn3.Image = My.Resources.Resources.img_Add
        Me.DataGridViewImageColumn3.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn3.MinimumWidth = 55
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.Width = 55
        '
        'DataGridViewImageColumn4
        '
        Me.DataGridViewImageColumn4.HeaderText = "Elimina"
        Me.DataGridViewImageColumn4.Image = My.Resources.Resources.img_delete
        Me.DataGridViewImageColumn4.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn4.MinimumWidth = 50
        Me.DataGridViewImageColumn4.Name = "DataGridViewImageColumn4"
        Me.DataGridViewImageColumn4.ReadOnly = True
        Me.DataGridViewImageColumn4.Width = 50
        '
        'DataGridViewImageColumn5
        '
        Me.DataGridViewImageColumn5.HeaderText = "Elimina"
        Me.DataGridViewImageColumn5.Image = My.Resources.Resources.img_delete
        Me.DataGridViewImageColumn5.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn5.MinimumWidth = 50
        Me.DataGridViewImageColumn5.Name = "DataGridViewImageColumn5"
        Me.DataGridViewImageColumn5.Width = 50
        '
        'DlgUbicazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(721, 678)
        Me.Controls.Add(Me.Panelpulsanti)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgUbicazione"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ubicazione In Magazzino"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dg_Ubicazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPosizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgRiepilogoPosizioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panelpulsanti.ResumeLayout(False)
        Me.Panelpulsanti.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizioneUbic As System.Windows.Forms.TextBox
    Friend WithEvents txtPosizione As System.Windows.Forms.TextBox
    Friend WithEvents txtIDUbicazione As System.Windows.Forms.TextBox
    Friend WithEvents IDUnitaMisuraDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SSMATimeStampDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IDUbicazioneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPosizione As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtUbicazionePosizioneScelta As System.Windows.Forms.TextBox
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents dgRiepilogoPosizioni As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtIDPosizione As System.Windows.Forms.TextBox
    Friend WithEvents dg_Ubicazione As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn4 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn5 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents txtIDUbicazioneArt As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtValoreCellaUbicazione As System.Windows.Forms.TextBox
    Friend WithEvents txtValoreCellaPosizione As System.Windows.Forms.TextBox
    Friend WithEvents btnEscludiUbicazione As System.Windows.Forms.Button
    Friend WithEvents Panelpulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnConferma As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents IDUbicazione_ub As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino_ub As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione_ub As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_AddUbicazione As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents col_DelUbicazione As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IDPosizione_pos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino_pos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DescrizionePosizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_AddPosizione As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents col_DelPosizione As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo_riep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino_riep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Magazzino_riep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione_riep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizionePosizione_riep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DelPosizioneInMag As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents btnMagazzino As System.Windows.Forms.Button
    Friend WithEvents btnAggiungiUbicazione As System.Windows.Forms.Button
    Friend WithEvents btnAggiungiPosizione As System.Windows.Forms.Button
End Class
