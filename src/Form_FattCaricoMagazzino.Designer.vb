Partial Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_FattCaricoMagazzino))
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle104 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle105 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle106 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(48, 13)
        Me.Label115.TabIndex = 696
        Me.Label115.Text = "Inserisci"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label33.Location = New System.Drawing.Point(6, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(191, 13)
        Me.Label33.TabIndex = 693
        Me.Label33.Text = "Seleziona la Modalità di Pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBancaAzienda
        '
        Me.txtBancaAzienda.AcceptsReturn = True
        Me.txtBancaAzienda.AcceptsTab = True
        Me.txtBancaAzienda.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtBancaAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtBancaAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBancaAzienda.Location = New System.Drawing.Point(9, 73)
        Me.txtBancaAzienda.MaxLength = 3276700
        Me.txtBancaAzienda.Name = "txtBancaAzienda"
        Me.txtBancaAzienda.ReadOnly = True
        Me.txtBancaAzienda.Size = New System.Drawing.Size(342, 22)
        Me.txtBancaAzienda.TabIndex = 692
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDBancaNs.Location = New System.Drawing.Point(389, 70)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(35, 22)
        Me.txtIDBancaNs.TabIndex = 691
        Me.txtIDBancaNs.Visible = False
        '
        'btnBanca
        '
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnBanca.ForeColor = System.Drawing.Color.Black
        Me.btnBanca.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnBanca.Location = New System.Drawing.Point(351, 67)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 690
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(6, 55)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(117, 13)
        Me.lblBancaRifAzienda.TabIndex = 689
        Me.lblBancaRifAzienda.Text = "Banca Rif. ns Azienda"
        '
        'btnPagamento
        '
        Me.btnPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnPagamento.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnPagamento.Location = New System.Drawing.Point(351, 23)
        Me.btnPagamento.Name = "btnPagamento"
        Me.btnPagamento.Size = New System.Drawing.Size(30, 30)
        Me.btnPagamento.TabIndex = 439
        Me.btnPagamento.UseVisualStyleBackColor = False
        '
        'cmbPagamento
        '
        Me.cmbPagamento.BackColor = System.Drawing.Color.Lavender
        Me.cmbPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPagamento.DisplayMember = "descrizione"
        Me.cmbPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbPagamento.FormattingEnabled = True
        Me.cmbPagamento.Location = New System.Drawing.Point(9, 27)
        Me.cmbPagamento.Name = "cmbPagamento"
        Me.cmbPagamento.Size = New System.Drawing.Size(340, 21)
        Me.cmbPagamento.TabIndex = 425
        Me.cmbPagamento.ValueMember = "IDModPagamento"
        '
        'TabPageSpedizioni
        '
        Me.TabPageSpedizioni.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageSpedizioni.Controls.Add(Me.GroupBox11)
        Me.TabPageSpedizioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageSpedizioni.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSpedizioni.Name = "TabPageSpedizioni"
        Me.TabPageSpedizioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSpedizioni.Size = New System.Drawing.Size(1098, 467)
        Me.TabPageSpedizioni.TabIndex = 2
        Me.TabPageSpedizioni.Text = " Note / Voci Libere"
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox11.Controls.Add(Me.del_Libero3)
        Me.GroupBox11.Controls.Add(Me.txtLibero3)
        Me.GroupBox11.Controls.Add(Me.btnLibero3)
        Me.GroupBox11.Controls.Add(Me.Label136)
        Me.GroupBox11.Controls.Add(Me.del_Libero2)
        Me.GroupBox11.Controls.Add(Me.txtLibero2)
        Me.GroupBox11.Controls.Add(Me.btnLibero2)
        Me.GroupBox11.Controls.Add(Me.Label135)
        Me.GroupBox11.Controls.Add(Me.del_Libero1)
        Me.GroupBox11.Controls.Add(Me.txtLibero1)
        Me.GroupBox11.Controls.Add(Me.btnLibero1)
        Me.GroupBox11.Controls.Add(Me.Label134)
        Me.GroupBox11.Controls.Add(Me.cmbNotePieDiPagina)
        Me.GroupBox11.Controls.Add(Me.btnNotePièDiPagina)
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Controls.Add(Me.btnNoteDoc)
        Me.GroupBox11.Controls.Add(Me.txtNoteGeneriche)
        Me.GroupBox11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox11.Location = New System.Drawing.Point(13, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1073, 450)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Note"
        '
        'del_Libero3
        '
        Me.del_Libero3.AutoSize = True
        Me.del_Libero3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero3.Location = New System.Drawing.Point(803, 323)
        Me.del_Libero3.Name = "del_Libero3"
        Me.del_Libero3.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero3.TabIndex = 790
        Me.del_Libero3.TabStop = True
        Me.del_Libero3.Text = "Cancella"
        '
        'txtLibero3
        '
        Me.txtLibero3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero3.Location = New System.Drawing.Point(25, 340)
        Me.txtLibero3.Name = "txtLibero3"
        Me.txtLibero3.Size = New System.Drawing.Size(824, 22)
        Me.txtLibero3.TabIndex = 787
        '
        'btnLibero3
        '
        Me.btnLibero3.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero3.Image = CType(resources.GetObject("btnLibero3.Image"), System.Drawing.Image)
        Me.btnLibero3.Location = New System.Drawing.Point(853, 333)
        Me.btnLibero3.Name = "btnLibero3"
        Me.btnLibero3.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero3.TabIndex = 789
        Me.btnLibero3.TabStop = False
        Me.btnLibero3.UseVisualStyleBackColor = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(27, 324)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(87, 13)
        Me.Label136.TabIndex = 788
        Me.Label136.Text = "Campo LIbero 3"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'del_Libero2
        '
        Me.del_Libero2.AutoSize = True
        Me.del_Libero2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero2.Location = New System.Drawing.Point(801, 269)
        Me.del_Libero2.Name = "del_Libero2"
        Me.del_Libero2.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero2.TabIndex = 786
        Me.del_Libero2.TabStop = True
        Me.del_Libero2.Text = "Cancella"
        '
        'txtLibero2
        '
        Me.txtLibero2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero2.Location = New System.Drawing.Point(25, 285)
        Me.txtLibero2.Name = "txtLibero2"
        Me.txtLibero2.Size = New System.Drawing.Size(824, 22)
        Me.txtLibero2.TabIndex = 783
        '
        'btnLibero2
        '
        Me.btnLibero2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero2.Image = CType(resources.GetObject("btnLibero2.Image"), System.Drawing.Image)
        Me.btnLibero2.Location = New System.Drawing.Point(853, 279)
        Me.btnLibero2.Name = "btnLibero2"
        Me.btnLibero2.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero2.TabIndex = 785
        Me.btnLibero2.TabStop = False
        Me.btnLibero2.UseVisualStyleBackColor = False
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(25, 270)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(87, 13)
        Me.Label135.TabIndex = 784
        Me.Label135.Text = "Campo LIbero 2"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'del_Libero1
        '
        Me.del_Libero1.AutoSize = True
        Me.del_Libero1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero1.Location = New System.Drawing.Point(803, 214)
        Me.del_Libero1.Name = "del_Libero1"
        Me.del_Libero1.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero1.TabIndex = 782
        Me.del_Libero1.TabStop = True
        Me.del_Libero1.Text = "Cancella"
        '
        'txtLibero1
        '
        Me.txtLibero1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero1.Location = New System.Drawing.Point(25, 230)
        Me.txtLibero1.Name = "txtLibero1"
        Me.txtLibero1.Size = New System.Drawing.Size(824, 22)
        Me.txtLibero1.TabIndex = 779
        '
        'btnLibero1
        '
        Me.btnLibero1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero1.Image = CType(resources.GetObject("btnLibero1.Image"), System.Drawing.Image)
        Me.btnLibero1.Location = New System.Drawing.Point(853, 222)
        Me.btnLibero1.Name = "btnLibero1"
        Me.btnLibero1.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero1.TabIndex = 781
        Me.btnLibero1.TabStop = False
        Me.btnLibero1.UseVisualStyleBackColor = False
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(27, 213)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(87, 13)
        Me.Label134.TabIndex = 780
        Me.Label134.Text = "Campo LIbero 1"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbNotePieDiPagina
        '
        Me.cmbNotePieDiPagina.DisplayMember = "VociNotePieDiPagina"
        Me.cmbNotePieDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotePieDiPagina.FormattingEnabled = True
        Me.cmbNotePieDiPagina.Location = New System.Drawing.Point(24, 154)
        Me.cmbNotePieDiPagina.Name = "cmbNotePieDiPagina"
        Me.cmbNotePieDiPagina.Size = New System.Drawing.Size(825, 21)
        Me.cmbNotePieDiPagina.TabIndex = 492
        Me.cmbNotePieDiPagina.ValueMember = "IDNotePieDiagina"
        '
        'btnNotePièDiPagina
        '
        Me.btnNotePièDiPagina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotePièDiPagina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotePièDiPagina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotePièDiPagina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotePièDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotePièDiPagina.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnNotePièDiPagina.Location = New System.Drawing.Point(852, 151)
        Me.btnNotePièDiPagina.Name = "btnNotePièDiPagina"
        Me.btnNotePièDiPagina.Size = New System.Drawing.Size(30, 30)
        Me.btnNotePièDiPagina.TabIndex = 494
        Me.btnNotePièDiPagina.TabStop = False
        Me.btnNotePièDiPagina.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(22, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(176, 13)
        Me.Label16.TabIndex = 493
        Me.Label16.Text = "Inserimento Note a piè di pagina"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(21, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 13)
        Me.Label17.TabIndex = 491
        Me.Label17.Text = "Inserimento Note aggiuntive"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnNoteDoc
        '
        Me.btnNoteDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNoteDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoteDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNoteDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoteDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoteDoc.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnNoteDoc.Location = New System.Drawing.Point(853, 39)
        Me.btnNoteDoc.Name = "btnNoteDoc"
        Me.btnNoteDoc.Size = New System.Drawing.Size(30, 30)
        Me.btnNoteDoc.TabIndex = 490
        Me.btnNoteDoc.TabStop = False
        Me.btnNoteDoc.UseVisualStyleBackColor = False
        '
        'txtNoteGeneriche
        '
        Me.txtNoteGeneriche.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteGeneriche.Location = New System.Drawing.Point(22, 39)
        Me.txtNoteGeneriche.Multiline = True
        Me.txtNoteGeneriche.Name = "txtNoteGeneriche"
        Me.txtNoteGeneriche.Size = New System.Drawing.Size(827, 76)
        Me.txtNoteGeneriche.TabIndex = 489
        '
        'TabDettagliDocumento
        '
        Me.TabDettagliDocumento.BackColor = System.Drawing.Color.GhostWhite
        Me.TabDettagliDocumento.Controls.Add(Me.lblNumRighe)
        Me.TabDettagliDocumento.Controls.Add(Me.lblTotQta)
        Me.TabDettagliDocumento.Controls.Add(Me.dgDettagli)
        Me.TabDettagliDocumento.Controls.Add(Me.TabControl2)
        Me.TabDettagliDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabDettagliDocumento.Location = New System.Drawing.Point(4, 22)
        Me.TabDettagliDocumento.Name = "TabDettagliDocumento"
        Me.TabDettagliDocumento.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDettagliDocumento.Size = New System.Drawing.Size(1098, 467)
        Me.TabDettagliDocumento.TabIndex = 0
        Me.TabDettagliDocumento.Text = "Dettagli Documento"
        '
        'lblNumRighe
        '
        Me.lblNumRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumRighe.AutoSize = True
        Me.lblNumRighe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRighe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumRighe.Location = New System.Drawing.Point(4, 447)
        Me.lblNumRighe.Name = "lblNumRighe"
        Me.lblNumRighe.Size = New System.Drawing.Size(44, 15)
        Me.lblNumRighe.TabIndex = 920
        Me.lblNumRighe.Text = "N.voci:"
        '
        'lblTotQta
        '
        Me.lblTotQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotQta.AutoSize = True
        Me.lblTotQta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotQta.Location = New System.Drawing.Point(270, 447)
        Me.lblTotQta.Name = "lblTotQta"
        Me.lblTotQta.Size = New System.Drawing.Size(52, 15)
        Me.lblTotQta.TabIndex = 921
        Me.lblTotQta.Text = "Tot. Qtà:"
        '
        'dgDettagli
        '
        Me.dgDettagli.AllowDrop = True
        Me.dgDettagli.AllowUserToAddRows = False
        Me.dgDettagli.AllowUserToOrderColumns = True
        Me.dgDettagli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDettagli.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dgDettagli.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgDettagli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDettagli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.dgDettagli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDettagli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRiga, Me.IDFattura, Me.NumDoc, Me.IDarticolo, Me.CodArticolo, Me.categoria, Me.Descrizione, Me.Taglia, Me.Colore, Me.col_ModArticolo, Me.UnitàM, Me.AliquotaIVA, Me.Quantità, Me.PrzUnit4dec, Me.PrzIvaEscl, Me.PrzIvaIncl, Me.StoricoPrezzi, Me.colCheckListino, Me.Sconto1, Me.Sconto2, Me.Sconto3, Me.Sconto4, Me.Sconto5, Me.PrzUnitScontato, Me.PrzUnitScontatoIvato, Me.CentroDiCosto, Me.IDCentroDiCosto, Me.TotaleImponibile, Me.TotaleImposta, Me.IDCodIva, Me.Anno, Me.IDCategorie, Me.Importo, Me.ImportoIvato, Me.Magazzino, Me.IDTipoConto, Me.colTipoConto, Me.IDTaglia, Me.IDColore, Me.IDDocIncluso, Me.IDTipoDocIncluso, Me.MovimentaMag, Me.SerialeLotto, Me.DataScadLotto, Me.DataProdLotto, Me.Giacenza, Me.IDTipologiaArt, Me.colIDMagazzino, Me.IdFornRiferimento, Me.NomeFornitoreRif, Me.col_SottoCategoria, Me.col_Marca, Me.colIDFormato})
        Me.dgDettagli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDettagli.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgDettagli.Location = New System.Drawing.Point(7, 141)
        Me.dgDettagli.Name = "dgDettagli"
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDettagli.RowHeadersDefaultCellStyle = DataGridViewCellStyle84
        Me.dgDettagli.RowHeadersWidth = 30
        Me.dgDettagli.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle87.BackColor = System.Drawing.Color.GhostWhite
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDettagli.RowsDefaultCellStyle = DataGridViewCellStyle87
        Me.dgDettagli.Size = New System.Drawing.Size(1084, 303)
        Me.dgDettagli.TabIndex = 2
        Me.dgDettagli.TabStop = False
        '
        'IDRiga
        '
        DataGridViewCellStyle88.NullValue = "0"
        Me.IDRiga.DefaultCellStyle = DataGridViewCellStyle88
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.Visible = False
        Me.IDRiga.Width = 50
        '
        'IDFattura
        '
        Me.IDFattura.HeaderText = "IDFattura"
        Me.IDFattura.Name = "IDFattura"
        Me.IDFattura.Visible = False
        Me.IDFattura.Width = 50
        '
        'NumDoc
        '
        Me.NumDoc.HeaderText = "Num. Doc."
        Me.NumDoc.Name = "NumDoc"
        Me.NumDoc.Visible = False
        Me.NumDoc.Width = 80
        '
        'IDarticolo
        '
        Me.IDarticolo.HeaderText = "IDarticolo"
        Me.IDarticolo.Name = "IDarticolo"
        Me.IDarticolo.Visible = False
        '
        'CodArticolo
        '
        Me.CodArticolo.HeaderText = "Cod. Art."
        Me.CodArticolo.Name = "CodArticolo"
        Me.CodArticolo.Width = 80
        '
        'categoria
        '
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        '
        'Descrizione
        '
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.MinimumWidth = 100
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descrizione.Width = 310
        '
        'Taglia
        '
        Me.Taglia.HeaderText = "Taglia"
        Me.Taglia.Name = "Taglia"
        Me.Taglia.ReadOnly = True
        Me.Taglia.Visible = False
        Me.Taglia.Width = 60
        '
        'Colore
        '
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        Me.Colore.ReadOnly = True
        Me.Colore.Visible = False
        Me.Colore.Width = 80
        '
        'col_ModArticolo
        '
        Me.col_ModArticolo.HeaderText = "Edit Art.*"
        Me.col_ModArticolo.Image = Global.GalsaNor.My.Resources.Resources.edita_InRiga
        Me.col_ModArticolo.Name = "col_ModArticolo"
        Me.col_ModArticolo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ModArticolo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_ModArticolo.Width = 30
        '
        'UnitàM
        '
        Me.UnitàM.HeaderText = "UM"
        Me.UnitàM.MaxInputLength = 10
        Me.UnitàM.Name = "UnitàM"
        Me.UnitàM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UnitàM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UnitàM.Width = 40
        '
        'AliquotaIVA
        '
        DataGridViewCellStyle91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AliquotaIVA.DefaultCellStyle = DataGridViewCellStyle91
        Me.AliquotaIVA.HeaderText = "Aliq. IVA*"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AliquotaIVA.Text = "Aliq. IVA"
        Me.AliquotaIVA.ToolTipText = "Aliq. IVA"
        Me.AliquotaIVA.Width = 120
        '
        'Quantità
        '
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle92.NullValue = "0"
        Me.Quantità.DefaultCellStyle = DataGridViewCellStyle92
        Me.Quantità.HeaderText = "Q.tà"
        Me.Quantità.Name = "Quantità"
        Me.Quantità.Width = 50
        '
        'PrzUnit4dec
        '
        DataGridViewCellStyle93.NullValue = "0"
        Me.PrzUnit4dec.DefaultCellStyle = DataGridViewCellStyle93
        Me.PrzUnit4dec.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.PrzUnit4dec.Name = "PrzUnit4dec"
        Me.PrzUnit4dec.ReadOnly = True
        Me.PrzUnit4dec.Visible = False
        '
        'PrzIvaEscl
        '
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle94.NullValue = "0"
        Me.PrzIvaEscl.DefaultCellStyle = DataGridViewCellStyle94
        Me.PrzIvaEscl.HeaderText = "Prz. iva escl"
        Me.PrzIvaEscl.Name = "PrzIvaEscl"
        Me.PrzIvaEscl.Width = 80
        '
        'PrzIvaIncl
        '
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle95.NullValue = "0"
        Me.PrzIvaIncl.DefaultCellStyle = DataGridViewCellStyle95
        Me.PrzIvaIncl.HeaderText = "Prz. ivato"
        Me.PrzIvaIncl.Name = "PrzIvaIncl"
        Me.PrzIvaIncl.Visible = False
        '
        'StoricoPrezzi
        '
        Me.StoricoPrezzi.HeaderText = "Storico Prezzi"
        Me.StoricoPrezzi.Name = "StoricoPrezzi"
        '
        'colCheckListino
        '
        Me.colCheckListino.HeaderText = ""
        Me.colCheckListino.Name = "colCheckListino"
        Me.colCheckListino.ReadOnly = True
        Me.colCheckListino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colCheckListino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colCheckListino.Visible = False
        Me.colCheckListino.Width = 30
        '
        'Sconto1
        '
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle96.NullValue = "0"
        Me.Sconto1.DefaultCellStyle = DataGridViewCellStyle96
        Me.Sconto1.HeaderText = "Sc.1"
        Me.Sconto1.Name = "Sconto1"
        Me.Sconto1.Width = 40
        '
        'Sconto2
        '
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle97.NullValue = "0"
        Me.Sconto2.DefaultCellStyle = DataGridViewCellStyle97
        Me.Sconto2.HeaderText = "Sc.2"
        Me.Sconto2.Name = "Sconto2"
        Me.Sconto2.Visible = False
        Me.Sconto2.Width = 40
        '
        'Sconto3
        '
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle98.NullValue = "0"
        Me.Sconto3.DefaultCellStyle = DataGridViewCellStyle98
        Me.Sconto3.HeaderText = "Sc.3"
        Me.Sconto3.Name = "Sconto3"
        Me.Sconto3.Visible = False
        Me.Sconto3.Width = 40
        '
        'Sconto4
        '
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle99.NullValue = "0"
        Me.Sconto4.DefaultCellStyle = DataGridViewCellStyle99
        Me.Sconto4.HeaderText = "Sc.4"
        Me.Sconto4.Name = "Sconto4"
        Me.Sconto4.Visible = False
        Me.Sconto4.Width = 40
        '
        'Sconto5
        '
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle100.NullValue = "0"
        Me.Sconto5.DefaultCellStyle = DataGridViewCellStyle100
        Me.Sconto5.HeaderText = "Sc.5"
        Me.Sconto5.Name = "Sconto5"
        Me.Sconto5.Visible = False
        Me.Sconto5.Width = 40
        '
        'PrzUnitScontato
        '
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle101.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PrzUnitScontato.DefaultCellStyle = DataGridViewCellStyle101
        Me.PrzUnitScontato.HeaderText = "Prz. Unit. Sc."
        Me.PrzUnitScontato.Name = "PrzUnitScontato"
        Me.PrzUnitScontato.ReadOnly = True
        Me.PrzUnitScontato.Width = 80
        '
        'PrzUnitScontatoIvato
        '
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle102.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PrzUnitScontatoIvato.DefaultCellStyle = DataGridViewCellStyle102
        Me.PrzUnitScontatoIvato.HeaderText = "Prz. Unit. Sc. Ivato"
        Me.PrzUnitScontatoIvato.Name = "PrzUnitScontatoIvato"
        Me.PrzUnitScontatoIvato.ReadOnly = True
        Me.PrzUnitScontatoIvato.Visible = False
        Me.PrzUnitScontatoIvato.Width = 80
        '
        'CentroDiCosto
        '
        Me.CentroDiCosto.HeaderText = "Centro di costo*"
        Me.CentroDiCosto.Name = "CentroDiCosto"
        Me.CentroDiCosto.Text = "Centro di costo"
        Me.CentroDiCosto.ToolTipText = "Centro di costo"
        Me.CentroDiCosto.Visible = False
        '
        'IDCentroDiCosto
        '
        Me.IDCentroDiCosto.HeaderText = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Name = "IDCentroDiCosto"
        Me.IDCentroDiCosto.Visible = False
        '
        'TotaleImponibile
        '
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle103.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle103
        Me.TotaleImponibile.HeaderText = "Tot. Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        Me.TotaleImponibile.Visible = False
        '
        'TotaleImposta
        '
        DataGridViewCellStyle104.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle104.NullValue = "0"
        Me.TotaleImposta.DefaultCellStyle = DataGridViewCellStyle104
        Me.TotaleImposta.HeaderText = "Tot. Imposta"
        Me.TotaleImposta.Name = "TotaleImposta"
        Me.TotaleImposta.ReadOnly = True
        Me.TotaleImposta.Visible = False
        '
        'IDCodIva
        '
        Me.IDCodIva.HeaderText = "IDCodiceIva"
        Me.IDCodIva.Name = "IDCodIva"
        Me.IDCodIva.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDCodIva.Visible = False
        '
        'Anno
        '
        Me.Anno.HeaderText = "Anno"
        Me.Anno.Name = "Anno"
        Me.Anno.Visible = False
        '
        'IDCategorie
        '
        Me.IDCategorie.HeaderText = "IDCategorie"
        Me.IDCategorie.Name = "IDCategorie"
        Me.IDCategorie.Visible = False
        '
        'Importo
        '
        DataGridViewCellStyle105.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle105.NullValue = "0"
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle105
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 80
        '
        'ImportoIvato
        '
        DataGridViewCellStyle106.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle106.NullValue = "0"
        Me.ImportoIvato.DefaultCellStyle = DataGridViewCellStyle106
        Me.ImportoIvato.HeaderText = "Importo ivato"
        Me.ImportoIvato.Name = "ImportoIvato"
        Me.ImportoIvato.Visible = False
        '
        'Magazzino
        '
        Me.Magazzino.HeaderText = "Magazzino (*)"
        Me.Magazzino.MinimumWidth = 100
        Me.Magazzino.Name = "Magazzino"
        Me.Magazzino.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Magazzino.Text = "Magazzino"
        Me.Magazzino.ToolTipText = "Magazzino"
        Me.Magazzino.Width = 130
        '
        'IDTipoConto
        '
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle107.Format = "N0"
        DataGridViewCellStyle107.NullValue = "0"
        Me.IDTipoConto.DefaultCellStyle = DataGridViewCellStyle107
        Me.IDTipoConto.HeaderText = "IDTipoConto"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDTipoConto.Visible = False
        '
        'colTipoConto
        '
        Me.colTipoConto.HeaderText = "Tipo Conto*"
        Me.colTipoConto.Name = "colTipoConto"
        Me.colTipoConto.Text = "Tipo Conto"
        Me.colTipoConto.ToolTipText = "Tipo Conto"
        '
        'IDTaglia
        '
        DataGridViewCellStyle108.NullValue = "0"
        Me.IDTaglia.DefaultCellStyle = DataGridViewCellStyle108
        Me.IDTaglia.HeaderText = "IDTaglia"
        Me.IDTaglia.Name = "IDTaglia"
        Me.IDTaglia.Visible = False
        Me.IDTaglia.Width = 60
        '
        'IDColore
        '
        DataGridViewCellStyle109.NullValue = "0"
        Me.IDColore.DefaultCellStyle = DataGridViewCellStyle109
        Me.IDColore.HeaderText = "IDColore"
        Me.IDColore.Name = "IDColore"
        Me.IDColore.Visible = False
        Me.IDColore.Width = 60
        '
        'IDDocIncluso
        '
        DataGridViewCellStyle110.NullValue = "0"
        Me.IDDocIncluso.DefaultCellStyle = DataGridViewCellStyle110
        Me.IDDocIncluso.HeaderText = "IDDoc.Incluso"
        Me.IDDocIncluso.Name = "IDDocIncluso"
        Me.IDDocIncluso.Visible = False
        '
        'IDTipoDocIncluso
        '
        DataGridViewCellStyle111.NullValue = "0"
        Me.IDTipoDocIncluso.DefaultCellStyle = DataGridViewCellStyle111
        Me.IDTipoDocIncluso.HeaderText = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Name = "IDTipoDocIncluso"
        Me.IDTipoDocIncluso.Visible = False
        '
        'MovimentaMag
        '
        Me.MovimentaMag.HeaderText = "Movim. Magazzino"
        Me.MovimentaMag.Name = "MovimentaMag"
        Me.MovimentaMag.Width = 110
        '
        'SerialeLotto
        '
        DataGridViewCellStyle112.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SerialeLotto.DefaultCellStyle = DataGridViewCellStyle112
        Me.SerialeLotto.HeaderText = "Seriale\Lotto"
        Me.SerialeLotto.Name = "SerialeLotto"
        '
        'DataScadLotto
        '
        DataGridViewCellStyle113.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle113.Format = "d"
        DataGridViewCellStyle113.NullValue = Nothing
        Me.DataScadLotto.DefaultCellStyle = DataGridViewCellStyle113
        Me.DataScadLotto.HeaderText = "Data Scad. Lotto"
        Me.DataScadLotto.MaxInputLength = 10
        Me.DataScadLotto.Name = "DataScadLotto"
        '
        'DataProdLotto
        '
        DataGridViewCellStyle114.Format = "d"
        Me.DataProdLotto.DefaultCellStyle = DataGridViewCellStyle114
        Me.DataProdLotto.HeaderText = "Data Prod. Lotto"
        Me.DataProdLotto.Name = "DataProdLotto"
        Me.DataProdLotto.ReadOnly = True
        '
        'Giacenza
        '
        DataGridViewCellStyle115.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle115.Format = "N2"
        DataGridViewCellStyle115.NullValue = "0"
        Me.Giacenza.DefaultCellStyle = DataGridViewCellStyle115
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        Me.Giacenza.Visible = False
        '
        'IDTipologiaArt
        '
        DataGridViewCellStyle116.Format = "N0"
        DataGridViewCellStyle116.NullValue = "0"
        Me.IDTipologiaArt.DefaultCellStyle = DataGridViewCellStyle116
        Me.IDTipologiaArt.HeaderText = "IDTipologiaArt"
        Me.IDTipologiaArt.Name = "IDTipologiaArt"
        Me.IDTipologiaArt.Visible = False
        '
        'colIDMagazzino
        '
        Me.colIDMagazzino.HeaderText = "IDMagazzino"
        Me.colIDMagazzino.Name = "colIDMagazzino"
        Me.colIDMagazzino.Visible = False
        '
        'IdFornRiferimento
        '
        Me.IdFornRiferimento.HeaderText = "IdFornRif"
        Me.IdFornRiferimento.Name = "IdFornRiferimento"
        Me.IdFornRiferimento.Visible = False
        '
        'NomeFornitoreRif
        '
        Me.NomeFornitoreRif.HeaderText = "NomeForRif"
        Me.NomeFornitoreRif.Name = "NomeFornitoreRif"
        Me.NomeFornitoreRif.Visible = False
        '
        'col_SottoCategoria
        '
        Me.col_SottoCategoria.HeaderText = "SottoCategoria"
        Me.col_SottoCategoria.Name = "col_SottoCategoria"
        Me.col_SottoCategoria.Visible = False
        '
        'col_Marca
        '
        Me.col_Marca.HeaderText = "Marca"
        Me.col_Marca.Name = "col_Marca"
        Me.col_Marca.Visible = False
        '
        'colIDFormato
        '
        Me.colIDFormato.HeaderText = "IDFormato"
        Me.colIDFormato.Name = "colIDFormato"
        Me.colIDFormato.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPageInserimento)
        Me.TabControl2.Controls.Add(Me.TabPageSpeseSconti)
        Me.TabControl2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(1, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1097, 139)
        Me.TabControl2.TabIndex = 0
        '
        'TabPageInserimento
        '
        Me.TabPageInserimento.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageInserimento.Controls.Add(Me.pannelloInsRapido)
        Me.TabPageInserimento.Controls.Add(Me.Panel5)
        Me.TabPageInserimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageInserimento.Location = New System.Drawing.Point(4, 22)
        Me.TabPageInserimento.Name = "TabPageInserimento"
        Me.TabPageInserimento.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageInserimento.Size = New System.Drawing.Size(1089, 113)
        Me.TabPageInserimento.TabIndex = 0
        Me.TabPageInserimento.Text = "Inserimento "
        '
        'pannelloInsRapido
        '
        Me.pannelloInsRapido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pannelloInsRapido.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pannelloInsRapido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pannelloInsRapido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pannelloInsRapido.Controls.Add(Me.Label8)
        Me.pannelloInsRapido.Controls.Add(Me.btnApriDlgArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.cmbMagazzino)
        Me.pannelloInsRapido.Controls.Add(Me.Label12)
        Me.pannelloInsRapido.Controls.Add(Me.lblMsgBarcode)
        Me.pannelloInsRapido.Controls.Add(Me.Label5)
        Me.pannelloInsRapido.Controls.Add(Me.txtCodArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.lblPrezzo)
        Me.pannelloInsRapido.Controls.Add(Me.Label13)
        Me.pannelloInsRapido.Controls.Add(Me.Label69)
        Me.pannelloInsRapido.Controls.Add(Me.txtBarcode)
        Me.pannelloInsRapido.Controls.Add(Me.txtQta)
        Me.pannelloInsRapido.Controls.Add(Me.btnAggiungiAlDoc)
        Me.pannelloInsRapido.Controls.Add(Me.Label68)
        Me.pannelloInsRapido.Controls.Add(Me.txtDescrArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.txtFocusSu)
        Me.pannelloInsRapido.Controls.Add(Me.txtPrz4Dec)
        Me.pannelloInsRapido.Controls.Add(Me.txtIDArticolo)
        Me.pannelloInsRapido.Controls.Add(Me.txtPrezzo)
        Me.pannelloInsRapido.Controls.Add(Me.txtPrezzoIvato)
        Me.pannelloInsRapido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pannelloInsRapido.Location = New System.Drawing.Point(6, 51)
        Me.pannelloInsRapido.Name = "pannelloInsRapido"
        Me.pannelloInsRapido.Size = New System.Drawing.Size(1077, 58)
        Me.pannelloInsRapido.TabIndex = 911
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 15)
        Me.Label8.TabIndex = 909
        Me.Label8.Text = "+'Invio' per ricerca"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgArticolo
        '
        Me.btnApriDlgArticolo.BackColor = System.Drawing.Color.LightGray
        Me.btnApriDlgArticolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgArticolo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgArticolo.Location = New System.Drawing.Point(618, 17)
        Me.btnApriDlgArticolo.Name = "btnApriDlgArticolo"
        Me.btnApriDlgArticolo.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgArticolo.TabIndex = 716
        Me.btnApriDlgArticolo.Text = "v"
        Me.btnApriDlgArticolo.UseVisualStyleBackColor = False
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(782, 18)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(143, 21)
        Me.cmbMagazzino.TabIndex = 10
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(121, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 458
        Me.Label12.Text = "Codice a Barre"
        '
        'lblMsgBarcode
        '
        Me.lblMsgBarcode.AutoSize = True
        Me.lblMsgBarcode.BackColor = System.Drawing.Color.Yellow
        Me.lblMsgBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgBarcode.ForeColor = System.Drawing.Color.Red
        Me.lblMsgBarcode.Location = New System.Drawing.Point(129, 39)
        Me.lblMsgBarcode.Name = "lblMsgBarcode"
        Me.lblMsgBarcode.Size = New System.Drawing.Size(146, 13)
        Me.lblMsgBarcode.TabIndex = 598
        Me.lblMsgBarcode.Text = "Codice a barre inesistente!!"
        Me.lblMsgBarcode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMsgBarcode.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(779, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 13)
        Me.Label5.TabIndex = 459
        Me.Label5.Text = "Carica Merce In Magazzino"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArticolo.Location = New System.Drawing.Point(5, 17)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(110, 22)
        Me.txtCodArticolo.TabIndex = 5
        '
        'lblPrezzo
        '
        Me.lblPrezzo.AutoSize = True
        Me.lblPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrezzo.ForeColor = System.Drawing.Color.Black
        Me.lblPrezzo.Location = New System.Drawing.Point(702, 3)
        Me.lblPrezzo.Name = "lblPrezzo"
        Me.lblPrezzo.Size = New System.Drawing.Size(40, 13)
        Me.lblPrezzo.TabIndex = 500
        Me.lblPrezzo.Text = "Prezzo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(9, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 463
        Me.Label13.Text = "Codice Articolo"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(647, 4)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 13)
        Me.Label69.TabIndex = 498
        Me.Label69.Text = "Quantità"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(122, 17)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(163, 22)
        Me.txtBarcode.TabIndex = 6
        '
        'txtQta
        '
        Me.txtQta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQta.Location = New System.Drawing.Point(647, 17)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Size = New System.Drawing.Size(51, 22)
        Me.txtQta.TabIndex = 8
        Me.txtQta.Text = "1"
        Me.txtQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiAlDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiAlDoc.Image = Global.GalsaNor.My.Resources.Resources.w10_add_receipt_25px
        Me.btnAggiungiAlDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(931, 9)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(120, 36)
        Me.btnAggiungiAlDoc.TabIndex = 11
        Me.btnAggiungiAlDoc.Text = "Aggiungi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al doc."
        Me.btnAggiungiAlDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(293, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(109, 13)
        Me.Label68.TabIndex = 496
        Me.Label68.Text = "Descrizione Articolo"
        '
        'txtDescrArticolo
        '
        Me.txtDescrArticolo.BackColor = System.Drawing.Color.White
        Me.txtDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrArticolo.Location = New System.Drawing.Point(287, 17)
        Me.txtDescrArticolo.Name = "txtDescrArticolo"
        Me.txtDescrArticolo.ReadOnly = True
        Me.txtDescrArticolo.Size = New System.Drawing.Size(350, 22)
        Me.txtDescrArticolo.TabIndex = 7
        '
        'txtFocusSu
        '
        Me.txtFocusSu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtFocusSu.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFocusSu.Location = New System.Drawing.Point(399, 0)
        Me.txtFocusSu.Name = "txtFocusSu"
        Me.txtFocusSu.Size = New System.Drawing.Size(66, 22)
        Me.txtFocusSu.TabIndex = 601
        Me.txtFocusSu.TabStop = False
        Me.txtFocusSu.Visible = False
        '
        'txtPrz4Dec
        '
        Me.txtPrz4Dec.AcceptsReturn = True
        Me.txtPrz4Dec.AcceptsTab = True
        Me.txtPrz4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrz4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrz4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrz4Dec.Location = New System.Drawing.Point(544, 1)
        Me.txtPrz4Dec.Name = "txtPrz4Dec"
        Me.txtPrz4Dec.Size = New System.Drawing.Size(72, 22)
        Me.txtPrz4Dec.TabIndex = 600
        Me.txtPrz4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrz4Dec.Visible = False
        Me.txtPrz4Dec.WordWrap = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIDArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDArticolo.Location = New System.Drawing.Point(471, 0)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(66, 22)
        Me.txtIDArticolo.TabIndex = 596
        Me.txtIDArticolo.TabStop = False
        Me.txtIDArticolo.Visible = False
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo.Location = New System.Drawing.Point(705, 17)
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(70, 22)
        Me.txtPrezzo.TabIndex = 9
        Me.txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrezzoIvato
        '
        Me.txtPrezzoIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzoIvato.Location = New System.Drawing.Point(705, 17)
        Me.txtPrezzoIvato.Name = "txtPrezzoIvato"
        Me.txtPrezzoIvato.Size = New System.Drawing.Size(70, 22)
        Me.txtPrezzoIvato.TabIndex = 9
        Me.txtPrezzoIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnArticoli)
        Me.Panel5.Controls.Add(Me.btnCentriDiCosto)
        Me.Panel5.Controls.Add(Me.lnkcancellaCentriCosto)
        Me.Panel5.Controls.Add(Me.btnNumerazione)
        Me.Panel5.Controls.Add(Me.lblCentriDiCosto)
        Me.Panel5.Controls.Add(Me.cmbNr2)
        Me.Panel5.Controls.Add(Me.Label78)
        Me.Panel5.Controls.Add(Me.cmbCentriDiCosto)
        Me.Panel5.Controls.Add(Me.btnSpeseC)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(6, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1077, 46)
        Me.Panel5.TabIndex = 910
        '
        'btnArticoli
        '
        Me.btnArticoli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArticoli.ForeColor = System.Drawing.Color.Black
        Me.btnArticoli.Image = Global.GalsaNor.My.Resources.Resources.w10_product_32px
        Me.btnArticoli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArticoli.Location = New System.Drawing.Point(3, 6)
        Me.btnArticoli.Name = "btnArticoli"
        Me.btnArticoli.Size = New System.Drawing.Size(116, 36)
        Me.btnArticoli.TabIndex = 64
        Me.btnArticoli.Text = "Articoli"
        Me.btnArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArticoli.UseVisualStyleBackColor = False
        '
        'btnCentriDiCosto
        '
        Me.btnCentriDiCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCentriDiCosto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCentriDiCosto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCentriDiCosto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCentriDiCosto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCentriDiCosto.Font = New System.Drawing.Font("Segoe UI Emoji", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCentriDiCosto.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnCentriDiCosto.Location = New System.Drawing.Point(582, 14)
        Me.btnCentriDiCosto.Name = "btnCentriDiCosto"
        Me.btnCentriDiCosto.Size = New System.Drawing.Size(30, 30)
        Me.btnCentriDiCosto.TabIndex = 610
        Me.btnCentriDiCosto.TabStop = False
        Me.btnCentriDiCosto.UseVisualStyleBackColor = False
        Me.btnCentriDiCosto.Visible = False
        '
        'lnkcancellaCentriCosto
        '
        Me.lnkcancellaCentriCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkcancellaCentriCosto.AutoSize = True
        Me.lnkcancellaCentriCosto.Font = New System.Drawing.Font("Segoe UI Emoji", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkcancellaCentriCosto.LinkColor = System.Drawing.Color.Maroon
        Me.lnkcancellaCentriCosto.Location = New System.Drawing.Point(522, 1)
        Me.lnkcancellaCentriCosto.Name = "lnkcancellaCentriCosto"
        Me.lnkcancellaCentriCosto.Size = New System.Drawing.Size(50, 15)
        Me.lnkcancellaCentriCosto.TabIndex = 611
    End Sub

End Class
