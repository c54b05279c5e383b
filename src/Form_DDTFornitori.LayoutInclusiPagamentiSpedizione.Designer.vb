Partial Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_DDTFornitori))
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_delete_row_20px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(374, 3)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(96, 23)
        Me.btnElimina.TabIndex = 67
        Me.btnElimina.Text = "Canc. Riga"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnElimina, "Cancella la riga selezionata.")
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'opzAggPrzForn
        '
        Me.opzAggPrzForn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzAggPrzForn.AutoSize = True
        Me.opzAggPrzForn.Checked = True
        Me.opzAggPrzForn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzAggPrzForn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAggPrzForn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAggPrzForn.ForeColor = System.Drawing.Color.Navy
        Me.opzAggPrzForn.Location = New System.Drawing.Point(164, 40)
        Me.opzAggPrzForn.Name = "opzAggPrzForn"
        Me.opzAggPrzForn.Size = New System.Drawing.Size(110, 17)
        Me.opzAggPrzForn.TabIndex = 701
        Me.opzAggPrzForn.Text = "Aggiorna Prezzo"
        Me.opzAggPrzForn.UseVisualStyleBackColor = True
        '
        'opzMovimentaMagazzino
        '
        Me.opzMovimentaMagazzino.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzMovimentaMagazzino.AutoSize = True
        Me.opzMovimentaMagazzino.Checked = True
        Me.opzMovimentaMagazzino.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzMovimentaMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMovimentaMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMovimentaMagazzino.ForeColor = System.Drawing.Color.Navy
        Me.opzMovimentaMagazzino.Location = New System.Drawing.Point(9, 40)
        Me.opzMovimentaMagazzino.Name = "opzMovimentaMagazzino"
        Me.opzMovimentaMagazzino.Size = New System.Drawing.Size(142, 17)
        Me.opzMovimentaMagazzino.TabIndex = 700
        Me.opzMovimentaMagazzino.Text = "Movimenta Magazzino"
        Me.opzMovimentaMagazzino.UseVisualStyleBackColor = True
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzInsPrzIvato.AutoSize = True
        Me.opzInsPrzIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsPrzIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzInsPrzIvato.ForeColor = System.Drawing.Color.Navy
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(286, 40)
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(79, 17)
        Me.opzInsPrzIvato.TabIndex = 699
        Me.opzInsPrzIvato.Text = "Prezzi Ivati"
        Me.opzInsPrzIvato.UseVisualStyleBackColor = True
        '
        'txtTotIvato
        '
        Me.txtTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIvato.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIvato.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotIvato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotIvato.Location = New System.Drawing.Point(976, 36)
        Me.txtTotIvato.Name = "txtTotIvato"
        Me.txtTotIvato.ReadOnly = True
        Me.txtTotIvato.Size = New System.Drawing.Size(110, 25)
        Me.txtTotIvato.TabIndex = 6
        Me.txtTotIvato.Text = "0,00"
        Me.txtTotIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotIVA
        '
        Me.txtTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIVA.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotIVA.Location = New System.Drawing.Point(858, 36)
        Me.txtTotIVA.Name = "txtTotIVA"
        Me.txtTotIVA.ReadOnly = True
        Me.txtTotIVA.Size = New System.Drawing.Size(110, 25)
        Me.txtTotIVA.TabIndex = 692
        Me.txtTotIVA.TabStop = False
        Me.txtTotIVA.Text = "0,00"
        Me.txtTotIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(740, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 13)
        Me.Label20.TabIndex = 691
        Me.Label20.Text = "Tot. Imponibile"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(976, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 583
        Me.Label2.Text = "Tot. Ivato"
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImponibile.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotImponibile.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotImponibile.Location = New System.Drawing.Point(740, 36)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(110, 25)
        Me.txtTotImponibile.TabIndex = 690
        Me.txtTotImponibile.TabStop = False
        Me.txtTotImponibile.Text = "0,00"
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(858, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 13)
        Me.Label21.TabIndex = 693
        Me.Label21.Text = "Totale IVA"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'btnApriAllegato
        '
        Me.btnApriAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApriAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnApriAllegato.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnApriAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApriAllegato.Location = New System.Drawing.Point(256, 5)
        Me.btnApriAllegato.Name = "btnApriAllegato"
        Me.btnApriAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnApriAllegato.TabIndex = 26
        Me.btnApriAllegato.Text = "Visualizza"
        Me.btnApriAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnApriAllegato, "Visualizza Allegato")
        Me.btnApriAllegato.UseVisualStyleBackColor = False
        '
        'btnVIsPercorso
        '
        Me.btnVIsPercorso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVIsPercorso.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVIsPercorso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVIsPercorso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVIsPercorso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVIsPercorso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVIsPercorso.ForeColor = System.Drawing.Color.Black
        Me.btnVIsPercorso.Image = My.Resources.Resources.w10_opened_folder_32px
        Me.btnVIsPercorso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVIsPercorso.Location = New System.Drawing.Point(379, 5)
        Me.btnVIsPercorso.Name = "btnVIsPercorso"
        Me.btnVIsPercorso.Size = New System.Drawing.Size(110, 36)
        Me.btnVIsPercorso.TabIndex = 27
        Me.btnVIsPercorso.Text = "Cartella File"
        Me.btnVIsPercorso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnVIsPercorso, "Apri cartella predefinita ")
        Me.btnVIsPercorso.UseVisualStyleBackColor = False
        '
        'TabPageDocInclusi
        '
        Me.TabPageDocInclusi.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageDocInclusi.Controls.Add(Me.Label4)
        Me.TabPageDocInclusi.Controls.Add(Me.GroupBox5)
        Me.TabPageDocInclusi.Controls.Add(Me.GroupBox4)
        Me.TabPageDocInclusi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageDocInclusi.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocInclusi.Name = "TabPageDocInclusi"
        Me.TabPageDocInclusi.Size = New System.Drawing.Size(1098, 460)
        Me.TabPageDocInclusi.TabIndex = 5
        Me.TabPageDocInclusi.Text = "Documenti Inclusi"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(17, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 17)
        Me.Label4.TabIndex = 511
        Me.Label4.Text = "Elenco Documenti"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.ToolStrip2)
        Me.GroupBox5.Controls.Add(Me.ToolStrip1)
        Me.GroupBox5.Controls.Add(Me.btnEscludiSelezionato)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(13, 381)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1073, 63)
        Me.GroupBox5.TabIndex = 509
        Me.GroupBox5.TabStop = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.ToolStrip2.Location = New System.Drawing.Point(18, 15)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(138, 37)
        Me.ToolStrip2.TabIndex = 514
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ToolStripDropDownButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DoubleClickEnabled = True
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOrdineAlFornitore})
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.w10_AddAlDoc_min
        Me.ToolStripDropDownButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(135, 34)
        Me.ToolStripDropDownButton1.Text = "Includi Documenti"
        '
        'MnuOrdineAlFornitore
        '
        Me.MnuOrdineAlFornitore.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuOrdineAlFornitore.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuOrdineAlFornitore.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuOrdineAlFornitore.Name = "MnuOrdineAlFornitore"
        Me.MnuOrdineAlFornitore.Size = New System.Drawing.Size(226, 22)
        Me.MnuOrdineAlFornitore.Text = "Ordine Acquisto al Fornitore"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 17)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(102, 25)
        Me.ToolStrip1.TabIndex = 512
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'btnEscludiSelezionato
        '
        Me.btnEscludiSelezionato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEscludiSelezionato.BackColor = System.Drawing.Color.White
        Me.btnEscludiSelezionato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEscludiSelezionato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEscludiSelezionato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscludiSelezionato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEscludiSelezionato.ForeColor = System.Drawing.Color.Black
        Me.btnEscludiSelezionato.Image = My.Resources.Resources.w10_EscludiNelDoc_min
        Me.btnEscludiSelezionato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEscludiSelezionato.Location = New System.Drawing.Point(159, 15)
        Me.btnEscludiSelezionato.Name = "btnEscludiSelezionato"
        Me.btnEscludiSelezionato.Size = New System.Drawing.Size(129, 37)
        Me.btnEscludiSelezionato.TabIndex = 451
        Me.btnEscludiSelezionato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEscludiSelezionato.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.Panel10)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(13, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1073, 339)
        Me.GroupBox4.TabIndex = 508
        Me.GroupBox4.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.Controls.Add(Me.dgDocInclusi)
        Me.Panel10.Location = New System.Drawing.Point(3, 17)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1062, 319)
        Me.Panel10.TabIndex = 0
        '
        'dgDocInclusi
        '
        Me.dgDocInclusi.AllowUserToAddRows = False
        Me.dgDocInclusi.AllowUserToDeleteRows = False
        Me.dgDocInclusi.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgDocInclusi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDocInclusi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDRifDoc, Me.IDDocIncl, Me.IDTipoDocIncl, Me.RagioneSociale, Me.DescrizioneDocumento, Me.NumDocIncluso, Me.DataDocIncluso, Me.IDClienteDoc, Me.IDDoc, Me.IDTipoDoc, Me.ImportoIvato_, Me.Elimina})
        Me.dgDocInclusi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgDocInclusi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocInclusi.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgDocInclusi.Location = New System.Drawing.Point(0, 0)
        Me.dgDocInclusi.MultiSelect = False
        Me.dgDocInclusi.Name = "dgDocInclusi"
        Me.dgDocInclusi.ReadOnly = True
        Me.dgDocInclusi.RowHeadersVisible = False
        Me.dgDocInclusi.RowHeadersWidth = 4
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDocInclusi.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDocInclusi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDocInclusi.Size = New System.Drawing.Size(1062, 319)
        Me.dgDocInclusi.TabIndex = 483
        '
        'IDRifDoc
        '
        Me.IDRifDoc.HeaderText = "IDRifDoc"
        Me.IDRifDoc.Name = "IDRifDoc"
        Me.IDRifDoc.ReadOnly = True
        Me.IDRifDoc.Visible = False
        '
        'IDDocIncl
        '
        Me.IDDocIncl.HeaderText = "IDDocIncluso"
        Me.IDDocIncl.Name = "IDDocIncl"
        Me.IDDocIncl.ReadOnly = True
        Me.IDDocIncl.Visible = False
        '
        'IDTipoDocIncl
        '
        Me.IDTipoDocIncl.HeaderText = "IDTipoDocIncluso"
        Me.IDTipoDocIncl.Name = "IDTipoDocIncl"
        Me.IDTipoDocIncl.ReadOnly = True
        Me.IDTipoDocIncl.Visible = False
        '
        'RagioneSociale
        '
        Me.RagioneSociale.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RagioneSociale.HeaderText = "Nominativo"
        Me.RagioneSociale.Name = "RagioneSociale"
        Me.RagioneSociale.ReadOnly = True
        '
        'DescrizioneDocumento
        '
        Me.DescrizioneDocumento.HeaderText = "Descrizione Doc."
        Me.DescrizioneDocumento.Name = "DescrizioneDocumento"
        Me.DescrizioneDocumento.ReadOnly = True
        Me.DescrizioneDocumento.Width = 350
        '
        'NumDocIncluso
        '
        Me.NumDocIncluso.HeaderText = "N° Doc"
        Me.NumDocIncluso.Name = "NumDocIncluso"
        Me.NumDocIncluso.ReadOnly = True
        '
        'DataDocIncluso
        '
        Me.DataDocIncluso.HeaderText = "Data Doc."
        Me.DataDocIncluso.Name = "DataDocIncluso"
        Me.DataDocIncluso.ReadOnly = True
        '
        'IDClienteDoc
        '
        DataGridViewCellStyle5.NullValue = "0"
        Me.IDClienteDoc.DefaultCellStyle = DataGridViewCellStyle5
        Me.IDClienteDoc.HeaderText = "IDAnagrafica"
        Me.IDClienteDoc.Name = "IDClienteDoc"
        Me.IDClienteDoc.ReadOnly = True
        Me.IDClienteDoc.Visible = False
        '
        'IDDoc
        '
        Me.IDDoc.HeaderText = "IDDoc"
        Me.IDDoc.Name = "IDDoc"
        Me.IDDoc.ReadOnly = True
        Me.IDDoc.Visible = False
        '
        'IDTipoDoc
        '
        Me.IDTipoDoc.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc.Name = "IDTipoDoc"
        Me.IDTipoDoc.ReadOnly = True
        Me.IDTipoDoc.Visible = False
        '
        'ImportoIvato_
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.ImportoIvato_.DefaultCellStyle = DataGridViewCellStyle6
        Me.ImportoIvato_.HeaderText = "Importo Ivato"
        Me.ImportoIvato_.Name = "ImportoIvato_"
        Me.ImportoIvato_.ReadOnly = True
        '
        'Elimina
        '
        Me.Elimina.HeaderText = "Elimina"
        Me.Elimina.Name = "Elimina"
        Me.Elimina.ReadOnly = True
        Me.Elimina.Text = "Elimina"
        Me.Elimina.ToolTipText = "Elimina"
        Me.Elimina.UseColumnTextForButtonValue = True
        '
        'TabPageScadenzePag
        '
        Me.TabPageScadenzePag.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageScadenzePag.Controls.Add(Me.Label3)
        Me.TabPageScadenzePag.Controls.Add(Me.GroupBox8)
        Me.TabPageScadenzePag.Controls.Add(Me.btnRicalcolaScadenza)
        Me.TabPageScadenzePag.Controls.Add(Me.txtAcconto)
        Me.TabPageScadenzePag.Controls.Add(Me.txtSaldato)
        Me.TabPageScadenzePag.Controls.Add(Me.txtTotImportoPagamento)
        Me.TabPageScadenzePag.Controls.Add(Me.Label8)
        Me.TabPageScadenzePag.Controls.Add(Me.Label6)
        Me.TabPageScadenzePag.Controls.Add(Me.txtDaSaldare)
        Me.TabPageScadenzePag.Controls.Add(Me.Label7)
        Me.TabPageScadenzePag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageScadenzePag.Location = New System.Drawing.Point(4, 22)
        Me.TabPageScadenzePag.Name = "TabPageScadenzePag"
        Me.TabPageScadenzePag.Size = New System.Drawing.Size(1098, 460)
        Me.TabPageScadenzePag.TabIndex = 3
        Me.TabPageScadenzePag.Text = "Scadenze Pagamenti"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(143, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 667
        Me.Label3.Text = "Tot. Acconto"
        Me.Label3.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.btnPagamento)
        Me.GroupBox8.Controls.Add(Me.cmbPagamento)
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1073, 79)
        Me.GroupBox8.TabIndex = 491
        Me.GroupBox8.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(191, 13)
        Me.Label33.TabIndex = 589
        Me.Label33.Text = "Seleziona la Modalità di Pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnPagamento
        '
        Me.btnPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnPagamento.Image = My.Resources.Resources.w10_search_25px
        Me.btnPagamento.Location = New System.Drawing.Point(351, 23)
        Me.btnPagamento.Name = "btnPagamento"
        Me.btnPagamento.Size = New System.Drawing.Size(32, 30)
        Me.btnPagamento.TabIndex = 439
        Me.btnPagamento.UseVisualStyleBackColor = False
        '
        'cmbPagamento
        '
        Me.cmbPagamento.BackColor = System.Drawing.Color.Lavender
        Me.cmbPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPagamento.DisplayMember = "descrizione"
        Me.cmbPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPagamento.FormattingEnabled = True
        Me.cmbPagamento.Location = New System.Drawing.Point(9, 27)
        Me.cmbPagamento.Name = "cmbPagamento"
        Me.cmbPagamento.Size = New System.Drawing.Size(340, 21)
        Me.cmbPagamento.TabIndex = 425
        Me.cmbPagamento.ValueMember = "IDModPagamento"
        '
        'btnRicalcolaScadenza
        '
        Me.btnRicalcolaScadenza.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRicalcolaScadenza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRicalcolaScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicalcolaScadenza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRicalcolaScadenza.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRicalcolaScadenza.ForeColor = System.Drawing.Color.Black
        Me.btnRicalcolaScadenza.Image = My.Resources.Resources.w10_estimates_32px
        Me.btnRicalcolaScadenza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRicalcolaScadenza.Location = New System.Drawing.Point(22, 119)
        Me.btnRicalcolaScadenza.Name = "btnRicalcolaScadenza"
        Me.btnRicalcolaScadenza.Size = New System.Drawing.Size(107, 40)
        Me.btnRicalcolaScadenza.TabIndex = 455
        Me.btnRicalcolaScadenza.Text = "Ricalcola "
        Me.btnRicalcolaScadenza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRicalcolaScadenza.UseVisualStyleBackColor = False
        Me.btnRicalcolaScadenza.Visible = False
        '
        'txtAcconto
        '
        Me.txtAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcconto.ForeColor = System.Drawing.Color.Blue
        Me.txtAcconto.Location = New System.Drawing.Point(135, 130)
        Me.txtAcconto.Name = "txtAcconto"
        Me.txtAcconto.ReadOnly = True
        Me.txtAcconto.Size = New System.Drawing.Size(99, 22)
        Me.txtAcconto.TabIndex = 666
        Me.txtAcconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAcconto.Visible = False
        '
        'txtSaldato
        '
        Me.txtSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldato.ForeColor = System.Drawing.Color.Green
        Me.txtSaldato.Location = New System.Drawing.Point(397, 130)
        Me.txtSaldato.Name = "txtSaldato"
        Me.txtSaldato.ReadOnly = True
        Me.txtSaldato.Size = New System.Drawing.Size(99, 22)
        Me.txtSaldato.TabIndex = 452
        Me.txtSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldato.Visible = False
        '
        'txtTotImportoPagamento
        '
        Me.txtTotImportoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoPagamento.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoPagamento.Location = New System.Drawing.Point(246, 130)
        Me.txtTotImportoPagamento.Name = "txtTotImportoPagamento"
        Me.txtTotImportoPagamento.ReadOnly = True
        Me.txtTotImportoPagamento.Size = New System.Drawing.Size(99, 22)
        Me.txtTotImportoPagamento.TabIndex = 456
        Me.txtTotImportoPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotImportoPagamento.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(245, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 587
        Me.Label8.Text = "Tot.Documento"
        Me.Label8.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(394, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 585
        Me.Label6.Text = "Importo Saldato"
        Me.Label6.Visible = False
        '
        'txtDaSaldare
        '
        Me.txtDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaSaldare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDaSaldare.Location = New System.Drawing.Point(520, 130)
        Me.txtDaSaldare.Name = "txtDaSaldare"
        Me.txtDaSaldare.ReadOnly = True
        Me.txtDaSaldare.Size = New System.Drawing.Size(99, 22)
        Me.txtDaSaldare.TabIndex = 454
        Me.txtDaSaldare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDaSaldare.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(515, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 586
        Me.Label7.Text = "Importo Da Saldare"
        Me.Label7.Visible = False
        '
        'TabPageSpedizioni
        '
        Me.TabPageSpedizioni.Controls.Add(Me.GroupBox10)
        Me.TabPageSpedizioni.Controls.Add(Me.GroupBox11)
        Me.TabPageSpedizioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageSpedizioni.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSpedizioni.Name = "TabPageSpedizioni"
        Me.TabPageSpedizioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSpedizioni.Size = New System.Drawing.Size(1098, 460)
        Me.TabPageSpedizioni.TabIndex = 2
        Me.TabPageSpedizioni.Text = " Dati Spedizione e Note"
        Me.TabPageSpedizioni.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox10.Controls.Add(Me.btnOraAttuale)
        Me.GroupBox10.Controls.Add(Me.Label11)
        Me.GroupBox10.Controls.Add(Me.Label46)
        Me.GroupBox10.Controls.Add(Me.txtOraTrasporto)
        Me.GroupBox10.Controls.Add(Me.btnAMezzo)
        Me.GroupBox10.Controls.Add(Me.btnCausale)
        Me.GroupBox10.Controls.Add(Me.cmbAMezzo)
        Me.GroupBox10.Controls.Add(Me.Label24)
        Me.GroupBox10.Controls.Add(Me.btnAspetto)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.cmbCausale)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.dteInizioTrasporto)
        Me.GroupBox10.Controls.Add(Me.cmbAspetto)
        Me.GroupBox10.Controls.Add(Me.cmbPorto)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Controls.Add(Me.cmbVettore)
        Me.GroupBox10.Controls.Add(Me.btnPorto)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.txtPeso)
        Me.GroupBox10.Controls.Add(Me.btnVettore)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.txtNumColli)
        Me.GroupBox10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.Location = New System.Drawing.Point(13, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1073, 160)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Informazioni Spedizione"
        '
        'btnOraAttuale
        '
        Me.btnOraAttuale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOraAttuale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOraAttuale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOraAttuale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOraAttuale.Image = My.Resources.Resources.w10_clock_settings_25px
        Me.btnOraAttuale.Location = New System.Drawing.Point(795, 34)
        Me.btnOraAttuale.Name = "btnOraAttuale"
        Me.btnOraAttuale.Size = New System.Drawing.Size(30, 30)
        Me.btnOraAttuale.TabIndex = 510
        Me.btnOraAttuale.TabStop = False
        Me.btnOraAttuale.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 507
        Me.Label11.Text = "Porto"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(711, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(26, 13)
        Me.Label46.TabIndex = 501
        Me.Label46.Text = "Ora"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtOraTrasporto
        '
        Me.txtOraTrasporto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtOraTrasporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOraTrasporto.Location = New System.Drawing.Point(707, 38)
        Me.txtOraTrasporto.Name = "txtOraTrasporto"
        Me.txtOraTrasporto.Size = New System.Drawing.Size(87, 22)
        Me.txtOraTrasporto.TabIndex = 4
        '
        'btnAMezzo
        '
        Me.btnAMezzo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAMezzo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAMezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAMezzo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAMezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAMezzo.Image = My.Resources.Resources.w10_search_25px
        Me.btnAMezzo.Location = New System.Drawing.Point(232, 34)
        Me.btnAMezzo.Name = "btnAMezzo"
        Me.btnAMezzo.Size = New System.Drawing.Size(30, 30)
        Me.btnAMezzo.TabIndex = 502
        Me.btnAMezzo.TabStop = False
        Me.btnAMezzo.UseVisualStyleBackColor = False
        '
        'btnCausale
        '
        Me.btnCausale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCausale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCausale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCausale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCausale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCausale.Image = My.Resources.Resources.w10_search_25px
        Me.btnCausale.Location = New System.Drawing.Point(515, 34)
        Me.btnCausale.Name = "btnCausale"
        Me.btnCausale.Size = New System.Drawing.Size(30, 30)
        Me.btnCausale.TabIndex = 503
        Me.btnCausale.TabStop = False
        Me.btnCausale.UseVisualStyleBackColor = False
        '
        'cmbAMezzo
        '
        Me.cmbAMezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAMezzo.DisplayMember = "Descrizione"
        Me.cmbAMezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAMezzo.FormattingEnabled = True
        Me.cmbAMezzo.Location = New System.Drawing.Point(18, 39)
        Me.cmbAMezzo.Name = "cmbAMezzo"
        Me.cmbAMezzo.Size = New System.Drawing.Size(211, 21)
        Me.cmbAMezzo.TabIndex = 1
        Me.cmbAMezzo.ValueMember = "IDAmezzo"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(19, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 13)
        Me.Label24.TabIndex = 499
        Me.Label24.Text = "Spedizione a mezzo..."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnAspetto
        '
        Me.btnAspetto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAspetto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAspetto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAspetto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAspetto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAspetto.Image = My.Resources.Resources.w10_search_25px
        Me.btnAspetto.Location = New System.Drawing.Point(232, 124)
        Me.btnAspetto.Name = "btnAspetto"
        Me.btnAspetto.Size = New System.Drawing.Size(30, 30)
        Me.btnAspetto.TabIndex = 506
        Me.btnAspetto.TabStop = False
        Me.btnAspetto.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(564, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 13)
        Me.Label36.TabIndex = 498
        Me.Label36.Text = "Data  inizio trasporto"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCausale
        '
        Me.cmbCausale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCausale.DisplayMember = "CausaleTrasporto"
        Me.cmbCausale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCausale.FormattingEnabled = True
        Me.cmbCausale.Location = New System.Drawing.Point(325, 39)
        Me.cmbCausale.Name = "cmbCausale"
        Me.cmbCausale.Size = New System.Drawing.Size(187, 21)
        Me.cmbCausale.TabIndex = 2
        Me.cmbCausale.ValueMember = "IDCausale"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(323, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(98, 13)
        Me.Label27.TabIndex = 500
        Me.Label27.Text = "Causale Trasporto"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteInizioTrasporto
        '
        Me.dteInizioTrasporto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteInizioTrasporto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteInizioTrasporto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteInizioTrasporto.Location = New System.Drawing.Point(561, 38)
        Me.dteInizioTrasporto.Name = "dteInizioTrasporto"
        Me.dteInizioTrasporto.Size = New System.Drawing.Size(140, 23)
        Me.dteInizioTrasporto.TabIndex = 3
        '
        'cmbAspetto
        '
        Me.cmbAspetto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAspetto.DisplayMember = "AspettoBeni"
        Me.cmbAspetto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAspetto.FormattingEnabled = True
        Me.cmbAspetto.Location = New System.Drawing.Point(18, 129)
        Me.cmbAspetto.Name = "cmbAspetto"
        Me.cmbAspetto.Size = New System.Drawing.Size(211, 21)
        Me.cmbAspetto.TabIndex = 7
        Me.cmbAspetto.ValueMember = "IDAspettoBeni"
        '
        'cmbPorto
        '
        Me.cmbPorto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPorto.DisplayMember = "Descrizione"
        Me.cmbPorto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPorto.FormattingEnabled = True
        Me.cmbPorto.Location = New System.Drawing.Point(18, 86)
        Me.cmbPorto.Name = "cmbPorto"
        Me.cmbPorto.Size = New System.Drawing.Size(211, 21)
        Me.cmbPorto.TabIndex = 5
        Me.cmbPorto.ValueMember = "IDPorto"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(19, 112)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 13)
        Me.Label30.TabIndex = 494
        Me.Label30.Text = "Aspetto colli..."
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbVettore
        '
        Me.cmbVettore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbVettore.DisplayMember = "Descrizione"
        Me.cmbVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVettore.FormattingEnabled = True
        Me.cmbVettore.Location = New System.Drawing.Point(325, 86)
        Me.cmbVettore.Name = "cmbVettore"
        Me.cmbVettore.Size = New System.Drawing.Size(338, 21)
        Me.cmbVettore.TabIndex = 6
        Me.cmbVettore.ValueMember = "IDVettore"
        '
        'btnPorto
        '
        Me.btnPorto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPorto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPorto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPorto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPorto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPorto.Image = My.Resources.Resources.w10_search_25px
        Me.btnPorto.Location = New System.Drawing.Point(232, 81)
        Me.btnPorto.Name = "btnPorto"
        Me.btnPorto.Size = New System.Drawing.Size(30, 30)
        Me.btnPorto.TabIndex = 504
        Me.btnPorto.TabStop = False
        Me.btnPorto.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(429, 112)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(31, 13)
        Me.Label32.TabIndex = 496
        Me.Label32.Text = "Peso"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(323, 68)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(177, 13)
        Me.Label28.TabIndex = 497
        Me.Label28.Text = "Vettore - Indirizzo e descrizione..."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPeso
        '
        Me.txtPeso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtPeso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeso.Location = New System.Drawing.Point(425, 128)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(87, 22)
        Me.txtPeso.TabIndex = 9
        '
        'btnVettore
        '
        Me.btnVettore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVettore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVettore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVettore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVettore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVettore.Image = My.Resources.Resources.w10_search_25px
        Me.btnVettore.Location = New System.Drawing.Point(667, 81)
        Me.btnVettore.Name = "btnVettore"
        Me.btnVettore.Size = New System.Drawing.Size(30, 30)
        Me.btnVettore.TabIndex = 505
        Me.btnVettore.TabStop = False
        Me.btnVettore.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(330, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 13)
        Me.Label31.TabIndex = 495
        Me.Label31.Text = "N. Colli"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNumColli
        '
        Me.txtNumColli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtNumColli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumColli.Location = New System.Drawing.Point(326, 128)
        Me.txtNumColli.Name = "txtNumColli"
        Me.txtNumColli.Size = New System.Drawing.Size(87, 22)
        Me.txtNumColli.TabIndex = 8
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.GroupBox11.Location = New System.Drawing.Point(13, 170)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1073, 280)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Note"
        '
        'del_Libero3
        '
        Me.del_Libero3.AutoSize = True
        Me.del_Libero3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero3.Location = New System.Drawing.Point(801, 237)
        Me.del_Libero3.Name = "del_Libero3"
        Me.del_Libero3.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero3.TabIndex = 782
        Me.del_Libero3.TabStop = True
        Me.del_Libero3.Text = "Cancella"
        '
        'txtLibero3
        '
        Me.txtLibero3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero3.Location = New System.Drawing.Point(22, 253)
        Me.txtLibero3.Name = "txtLibero3"
        Me.txtLibero3.Size = New System.Drawing.Size(827, 22)
        Me.txtLibero3.TabIndex = 779
        '
        'btnLibero3
        '
        Me.btnLibero3.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero3.Image = CType(resources.GetObject("btnLibero3.Image"), System.Drawing.Image)
        Me.btnLibero3.Location = New System.Drawing.Point(853, 249)
        Me.btnLibero3.Name = "btnLibero3"
        Me.btnLibero3.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero3.TabIndex = 781
        Me.btnLibero3.TabStop = False
        Me.btnLibero3.UseVisualStyleBackColor = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(21, 237)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(87, 13)
        Me.Label136.TabIndex = 780
        Me.Label136.Text = "Campo LIbero 3"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'del_Libero2
        '
        Me.del_Libero2.AutoSize = True
        Me.del_Libero2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero2.Location = New System.Drawing.Point(799, 190)
        Me.del_Libero2.Name = "del_Libero2"
        Me.del_Libero2.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero2.TabIndex = 778
        Me.del_Libero2.TabStop = True
        Me.del_Libero2.Text = "Cancella"
        '
        'txtLibero2
        '
        Me.txtLibero2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero2.Location = New System.Drawing.Point(22, 206)
        Me.txtLibero2.Name = "txtLibero2"
        Me.txtLibero2.Size = New System.Drawing.Size(827, 22)
        Me.txtLibero2.TabIndex = 775
        '
        'btnLibero2
        '
        Me.btnLibero2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero2.Image = CType(resources.GetObject("btnLibero2.Image"), System.Drawing.Image)
        Me.btnLibero2.Location = New System.Drawing.Point(853, 202)
        Me.btnLibero2.Name = "btnLibero2"
        Me.btnLibero2.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero2.TabIndex = 777
        Me.btnLibero2.TabStop = False
        Me.btnLibero2.UseVisualStyleBackColor = False
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(21, 190)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(87, 13)
        Me.Label135.TabIndex = 776
        Me.Label135.Text = "Campo LIbero 2"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'del_Libero1
        '
        Me.del_Libero1.AutoSize = True
        Me.del_Libero1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero1.Location = New System.Drawing.Point(802, 143)
        Me.del_Libero1.Name = "del_Libero1"
        Me.del_Libero1.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero1.TabIndex = 774
        Me.del_Libero1.TabStop = True
        Me.del_Libero1.Text = "Cancella"
        '
        'txtLibero1
        '
        Me.txtLibero1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero1.Location = New System.Drawing.Point(22, 159)
        Me.txtLibero1.Name = "txtLibero1"
        Me.txtLibero1.Size = New System.Drawing.Size(827, 22)
        Me.txtLibero1.TabIndex = 771
        '
        'btnLibero1
        '
        Me.btnLibero1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero1.Image = CType(resources.GetObject("btnLibero1.Image"), System.Drawing.Image)
        Me.btnLibero1.Location = New System.Drawing.Point(853, 155)
        Me.btnLibero1.Name = "btnLibero1"
        Me.btnLibero1.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero1.TabIndex = 773
        Me.btnLibero1.TabStop = False
        Me.btnLibero1.UseVisualStyleBackColor = False
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(21, 143)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(87, 13)
        Me.Label134.TabIndex = 772
        Me.Label134.Text = "Campo LIbero 1"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbNotePieDiPagina
        '
        Me.cmbNotePieDiPagina.DisplayMember = "VociNotePieDiPagina"
        Me.cmbNotePieDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotePieDiPagina.FormattingEnabled = True
        Me.cmbNotePieDiPagina.Location = New System.Drawing.Point(22, 115)
        Me.cmbNotePieDiPagina.Name = "cmbNotePieDiPagina"
        Me.cmbNotePieDiPagina.Size = New System.Drawing.Size(827, 21)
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
        Me.btnNotePièDiPagina.Image = My.Resources.Resources.w10_search_25px
        Me.btnNotePièDiPagina.Location = New System.Drawing.Point(853, 112)
        Me.btnNotePièDiPagina.Name = "btnNotePièDiPagina"
    End Sub
End Class
