<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovimArtConVarianti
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovimArtConVarianti))
        Me.dgTaglieEColori = New System.Windows.Forms.DataGridView()
        Me.Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkVisColoriMOvimentati = New System.Windows.Forms.CheckBox()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAggiungi = New System.Windows.Forms.Button()
        Me.lblArtok = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblQta = New System.Windows.Forms.Label()
        Me.txtInfoSelezione = New System.Windows.Forms.TextBox()
        Me.txtQta = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.panTotali = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblTotQtàInMag = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.lblQtaCaricataPerSpostamento = New System.Windows.Forms.Label()
        Me.lblQtaCaricataAcquistata = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.lblQtaScaricataVenduta = New System.Windows.Forms.Label()
        Me.lblQtaScaricataPerSpostamento = New System.Windows.Forms.Label()
        Me.lnkElencoTaglie = New System.Windows.Forms.Button()
        Me.lnkAddCOlori = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDescrTaglia = New System.Windows.Forms.Label()
        Me.lblDescrArticolo = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgTaglieEColori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.panTotali.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgTaglieEColori
        '
        Me.dgTaglieEColori.AllowUserToAddRows = False
        Me.dgTaglieEColori.AllowUserToDeleteRows = False
        Me.dgTaglieEColori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTaglieEColori.BackgroundColor = System.Drawing.Color.White
        Me.dgTaglieEColori.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTaglieEColori.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgTaglieEColori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Colore, Me.Taglie})
        Me.dgTaglieEColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgTaglieEColori.GridColor = System.Drawing.Color.SteelBlue
        Me.dgTaglieEColori.Location = New System.Drawing.Point(8, 7)
        Me.dgTaglieEColori.Name = "dgTaglieEColori"
        Me.dgTaglieEColori.RowHeadersWidth = 20
        Me.dgTaglieEColori.Size = New System.Drawing.Size(612, 341)
        Me.dgTaglieEColori.TabIndex = 0
        '
        'Colore
        '
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        '
        'Taglie
        '
        Me.Taglie.HeaderText = "Taglie"
        Me.Taglie.Name = "Taglie"
        '
        'chkVisColoriMOvimentati
        '
        Me.chkVisColoriMOvimentati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkVisColoriMOvimentati.AutoSize = True
        Me.chkVisColoriMOvimentati.Checked = True
        Me.chkVisColoriMOvimentati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisColoriMOvimentati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkVisColoriMOvimentati.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.chkVisColoriMOvimentati.Location = New System.Drawing.Point(10, 353)
        Me.chkVisColoriMOvimentati.Name = "chkVisColoriMOvimentati"
        Me.chkVisColoriMOvimentati.Size = New System.Drawing.Size(201, 19)
        Me.chkVisColoriMOvimentati.TabIndex = 581
        Me.chkVisColoriMOvimentati.Text = "Visualizza solo colori movimentati"
        Me.chkVisColoriMOvimentati.UseVisualStyleBackColor = True
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(628, 75)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(250, 21)
        Me.cmbMagazzino.TabIndex = 667
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(628, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 13)
        Me.Label10.TabIndex = 668
        Me.Label10.Text = "Magazzino di riferimento"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAggiungi)
        Me.Panel1.Controls.Add(Me.lblArtok)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.lblQta)
        Me.Panel1.Controls.Add(Me.txtInfoSelezione)
        Me.Panel1.Controls.Add(Me.txtQta)
        Me.Panel1.Location = New System.Drawing.Point(3, 457)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(887, 64)
        Me.Panel1.TabIndex = 5
        '
        'btnAggiungi
        '
        Me.btnAggiungi.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAggiungi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungi.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungi.Image = My.Resources.Resources.w10_add_32px
        Me.btnAggiungi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungi.Location = New System.Drawing.Point(659, 13)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(110, 40)
        Me.btnAggiungi.TabIndex = 693
        Me.btnAggiungi.Text = "Inserisci"
        Me.btnAggiungi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungi.UseVisualStyleBackColor = False
        '
        'lblArtok
        '
        Me.lblArtok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblArtok.AutoSize = True
        Me.lblArtok.BackColor = System.Drawing.Color.Transparent
        Me.lblArtok.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtok.ForeColor = System.Drawing.Color.White
        Me.lblArtok.Location = New System.Drawing.Point(303, 6)
        Me.lblArtok.Name = "lblArtok"
        Me.lblArtok.Size = New System.Drawing.Size(222, 21)
        Me.lblArtok.TabIndex = 676
        Me.lblArtok.Text = "Merce inserita nel documento"
        Me.lblArtok.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(18, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 677
        Me.Label1.Text = "Articolo selezionato"
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(769, 13)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 40)
        Me.btnClose.TabIndex = 692
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblQta
        '
        Me.lblQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblQta.AutoSize = True
        Me.lblQta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQta.ForeColor = System.Drawing.Color.White
        Me.lblQta.Location = New System.Drawing.Point(534, 14)
        Me.lblQta.Name = "lblQta"
        Me.lblQta.Size = New System.Drawing.Size(104, 13)
        Me.lblQta.TabIndex = 670
        Me.lblQta.Text = "Seleziona Quantità"
        Me.lblQta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtInfoSelezione
        '
        Me.txtInfoSelezione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtInfoSelezione.BackColor = System.Drawing.SystemColors.Info
        Me.txtInfoSelezione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoSelezione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtInfoSelezione.ForeColor = System.Drawing.Color.Blue
        Me.txtInfoSelezione.Location = New System.Drawing.Point(21, 31)
        Me.txtInfoSelezione.Name = "txtInfoSelezione"
        Me.txtInfoSelezione.ReadOnly = True
        Me.txtInfoSelezione.Size = New System.Drawing.Size(504, 22)
        Me.txtInfoSelezione.TabIndex = 676
        '
        'txtQta
        '
        Me.txtQta.AcceptsReturn = True
        Me.txtQta.AcceptsTab = True
        Me.txtQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtQta.BackColor = System.Drawing.Color.White
        Me.txtQta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtQta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQta.Location = New System.Drawing.Point(531, 31)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Size = New System.Drawing.Size(111, 22)
        Me.txtQta.TabIndex = 669
        Me.txtQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.SystemColors.Control
        Me.Panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel16.Controls.Add(Me.dgTaglieEColori)
        Me.Panel16.Controls.Add(Me.panTotali)
        Me.Panel16.Controls.Add(Me.chkVisColoriMOvimentati)
        Me.Panel16.Controls.Add(Me.Label10)
        Me.Panel16.Controls.Add(Me.lnkElencoTaglie)
        Me.Panel16.Controls.Add(Me.cmbMagazzino)
        Me.Panel16.Controls.Add(Me.lnkAddCOlori)
        Me.Panel16.Location = New System.Drawing.Point(3, 71)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(887, 380)
        Me.Panel16.TabIndex = 4
        '
        'panTotali
        '
        Me.panTotali.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panTotali.Controls.Add(Me.Panel7)
        Me.panTotali.Controls.Add(Me.Panel3)
        Me.panTotali.Controls.Add(Me.Panel6)
        Me.panTotali.Location = New System.Drawing.Point(622, 112)
        Me.panTotali.Name = "panTotali"
        Me.panTotali.Size = New System.Drawing.Size(260, 247)
        Me.panTotali.TabIndex = 677
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Location = New System.Drawing.Point(6, 174)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(250, 62)
        Me.Panel7.TabIndex = 753
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label25)
        Me.Panel10.Controls.Add(Me.lblTotQtàInMag)
        Me.Panel10.ForeColor = System.Drawing.Color.White
        Me.Panel10.Location = New System.Drawing.Point(59, 6)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(130, 48)
        Me.Panel10.TabIndex = 18
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(35, 1)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 17)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Giacenza"
        '
        'lblTotQtàInMag
        '
        Me.lblTotQtàInMag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotQtàInMag.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotQtàInMag.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQtàInMag.ForeColor = System.Drawing.Color.Black
        Me.lblTotQtàInMag.Location = New System.Drawing.Point(10, 18)
        Me.lblTotQtàInMag.Name = "lblTotQtàInMag"
        Me.lblTotQtàInMag.Size = New System.Drawing.Size(110, 26)
        Me.lblTotQtàInMag.TabIndex = 752
        Me.lblTotQtàInMag.Text = "0"
        Me.lblTotQtàInMag.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label113)
        Me.Panel3.Controls.Add(Me.Label123)
        Me.Panel3.Controls.Add(Me.Label110)
        Me.Panel3.Controls.Add(Me.lblQtaCaricataPerSpostamento)
        Me.Panel3.Controls.Add(Me.lblQtaCaricataAcquistata)
        Me.Panel3.Location = New System.Drawing.Point(6, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 79)
        Me.Panel3.TabIndex = 696
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(21, 53)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(93, 13)
        Me.Label113.TabIndex = 765
        Me.Label113.Text = "Per spostamento"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(77, 9)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(94, 13)
        Me.Label123.TabIndex = 1007
        Me.Label123.Text = "Quantità caricata"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(51, 35)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(61, 13)
        Me.Label110.TabIndex = 764
        Me.Label110.Text = "Acquistata"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblQtaCaricataPerSpostamento
        '
        Me.lblQtaCaricataPerSpostamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataPerSpostamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaCaricataPerSpostamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaCaricataPerSpostamento.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataPerSpostamento.Location = New System.Drawing.Point(118, 50)
        Me.lblQtaCaricataPerSpostamento.Name = "lblQtaCaricataPerSpostamento"
        Me.lblQtaCaricataPerSpostamento.Size = New System.Drawing.Size(110, 18)
        Me.lblQtaCaricataPerSpostamento.TabIndex = 747
        Me.lblQtaCaricataPerSpostamento.Text = "0"
        Me.lblQtaCaricataPerSpostamento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblQtaCaricataAcquistata
        '
        Me.lblQtaCaricataAcquistata.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaCaricataAcquistata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaCaricataAcquistata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaCaricataAcquistata.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataAcquistata.Location = New System.Drawing.Point(118, 32)
        Me.lblQtaCaricataAcquistata.Name = "lblQtaCaricataAcquistata"
        Me.lblQtaCaricataAcquistata.Size = New System.Drawing.Size(110, 18)
        Me.lblQtaCaricataAcquistata.TabIndex = 741
        Me.lblQtaCaricataAcquistata.Text = "0"
        Me.lblQtaCaricataAcquistata.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label47)
        Me.Panel6.Controls.Add(Me.Label124)
        Me.Panel6.Controls.Add(Me.Label102)
        Me.Panel6.Controls.Add(Me.lblQtaScaricataVenduta)
        Me.Panel6.Controls.Add(Me.lblQtaScaricataPerSpostamento)
        Me.Panel6.Location = New System.Drawing.Point(6, 89)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(250, 79)
        Me.Panel6.TabIndex = 697
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(21, 53)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 13)
        Me.Label47.TabIndex = 1009
        Me.Label47.Text = "Per spostamento"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(77, 9)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(99, 13)
        Me.Label124.TabIndex = 1007
        Me.Label124.Text = "Quantità scaricata"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(64, 35)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(50, 13)
        Me.Label102.TabIndex = 754
        Me.Label102.Text = "Venduta"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblQtaScaricataVenduta
        '
        Me.lblQtaScaricataVenduta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblQtaScaricataVenduta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataVenduta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaScaricataVenduta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaScaricataVenduta.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataVenduta.Location = New System.Drawing.Point(118, 32)
        Me.lblQtaScaricataVenduta.Name = "lblQtaScaricataVenduta"
        Me.lblQtaScaricataVenduta.Size = New System.Drawing.Size(110, 18)
        Me.lblQtaScaricataVenduta.TabIndex = 743
        Me.lblQtaScaricataVenduta.Text = "0"
        Me.lblQtaScaricataVenduta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblQtaScaricataPerSpostamento
        '
        Me.lblQtaScaricataPerSpostamento.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblQtaScaricataPerSpostamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblQtaScaricataPerSpostamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtaScaricataPerSpostamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQtaScaricataPerSpostamento.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaScaricataPerSpostamento.Location = New System.Drawing.Point(118, 50)
        Me.lblQtaScaricataPerSpostamento.Name = "lblQtaScaricataPerSpostamento"
        Me.lblQtaScaricataPerSpostamento.Size = New System.Drawing.Size(110, 18)
        Me.lblQtaScaricataPerSpostamento.TabIndex = 748
        Me.lblQtaScaricataPerSpostamento.Text = "0"
        Me.lblQtaScaricataPerSpostamento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lnkElencoTaglie
        '
        Me.lnkElencoTaglie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkElencoTaglie.BackColor = System.Drawing.Color.GhostWhite
        Me.lnkElencoTaglie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lnkElencoTaglie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkElencoTaglie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lnkElencoTaglie.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkElencoTaglie.ForeColor = System.Drawing.Color.Black
        Me.lnkElencoTaglie.Image = My.Resources.Resources.w10_taglie_32px
        Me.lnkElencoTaglie.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkElencoTaglie.Location = New System.Drawing.Point(628, 7)
        Me.lnkElencoTaglie.Name = "lnkElencoTaglie"
        Me.lnkElencoTaglie.Size = New System.Drawing.Size(125, 40)
        Me.lnkElencoTaglie.TabIndex = 694
        Me.lnkElencoTaglie.Text = "Elenco Taglie"
        Me.lnkElencoTaglie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkElencoTaglie.UseVisualStyleBackColor = False
        '
        'lnkAddCOlori
        '
        Me.lnkAddCOlori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkAddCOlori.BackColor = System.Drawing.Color.GhostWhite
        Me.lnkAddCOlori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lnkAddCOlori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAddCOlori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lnkAddCOlori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAddCOlori.ForeColor = System.Drawing.Color.Black
        Me.lnkAddCOlori.Image = My.Resources.Resources.w10_paint_palette_32px
        Me.lnkAddCOlori.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkAddCOlori.Location = New System.Drawing.Point(753, 7)
        Me.lnkAddCOlori.Name = "lnkAddCOlori"
        Me.lnkAddCOlori.Size = New System.Drawing.Size(125, 40)
        Me.lnkAddCOlori.TabIndex = 693
        Me.lnkAddCOlori.Text = "Elenco Colori"
        Me.lnkAddCOlori.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkAddCOlori.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.lblDescrTaglia)
        Me.Panel2.Controls.Add(Me.lblDescrArticolo)
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(885, 60)
        Me.Panel2.TabIndex = 695
        '
        'lblDescrTaglia
        '
        Me.lblDescrTaglia.AutoSize = True
        Me.lblDescrTaglia.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblDescrTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblDescrTaglia.ForeColor = System.Drawing.Color.White
        Me.lblDescrTaglia.Location = New System.Drawing.Point(5, 43)
        Me.lblDescrTaglia.Name = "lblDescrTaglia"
        Me.lblDescrTaglia.Size = New System.Drawing.Size(96, 13)
        Me.lblDescrTaglia.TabIndex = 670
        Me.lblDescrTaglia.Text = "Descrizione Taglia:"
        '
        'lblDescrArticolo
        '
        Me.lblDescrArticolo.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrArticolo.ForeColor = System.Drawing.Color.White
        Me.lblDescrArticolo.Location = New System.Drawing.Point(5, 3)
        Me.lblDescrArticolo.Name = "lblDescrArticolo"
        Me.lblDescrArticolo.Size = New System.Drawing.Size(654, 32)
        Me.lblDescrArticolo.TabIndex = 580
        Me.lblDescrArticolo.Text = "Descrizione Articolo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblDescrArticolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Taglie"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'frmMovimArtConVarianti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(893, 528)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel16)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmMovimArtConVarianti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserimento Taglie/Colori"
        CType(Me.dgTaglieEColori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.panTotali.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgTaglieEColori As System.Windows.Forms.DataGridView
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Colore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taglie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblQta As System.Windows.Forms.Label
    Friend WithEvents txtQta As System.Windows.Forms.TextBox
    Friend WithEvents txtInfoSelezione As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblArtok As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents chkVisColoriMOvimentati As System.Windows.Forms.CheckBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lnkAddCOlori As System.Windows.Forms.Button
    Friend WithEvents lnkElencoTaglie As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblDescrArticolo As System.Windows.Forms.Label
    Friend WithEvents lblDescrTaglia As System.Windows.Forms.Label
    Friend WithEvents lblQtaScaricataPerSpostamento As System.Windows.Forms.Label
    Friend WithEvents lblQtaScaricataVenduta As System.Windows.Forms.Label
    Friend WithEvents lblQtaCaricataAcquistata As System.Windows.Forms.Label
    Friend WithEvents lblQtaCaricataPerSpostamento As System.Windows.Forms.Label
    Friend WithEvents lblTotQtàInMag As System.Windows.Forms.Label
    Friend WithEvents panTotali As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnAggiungi As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
