Partial Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtTotRicavo_zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotRicavo_zero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotRicavo_zero.Location = New System.Drawing.Point(79, 20)
        Me.txtTotRicavo_zero.Name = "txtTotRicavo_zero"
        Me.txtTotRicavo_zero.Size = New System.Drawing.Size(31, 15)
        Me.txtTotRicavo_zero.TabIndex = 932
        Me.txtTotRicavo_zero.Text = "0,00"
        '
        'txtTotRicavo
        '
        Me.txtTotRicavo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotRicavo.AutoSize = True
        Me.txtTotRicavo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotRicavo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotRicavo.Location = New System.Drawing.Point(79, 20)
        Me.txtTotRicavo.Name = "txtTotRicavo"
        Me.txtTotRicavo.Size = New System.Drawing.Size(31, 15)
        Me.txtTotRicavo.TabIndex = 930
        Me.txtTotRicavo.Text = "0,00"
        '
        'txtTotCosto
        '
        Me.txtTotCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotCosto.AutoSize = True
        Me.txtTotCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCosto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotCosto.Location = New System.Drawing.Point(79, 36)
        Me.txtTotCosto.Name = "txtTotCosto"
        Me.txtTotCosto.Size = New System.Drawing.Size(31, 15)
        Me.txtTotCosto.TabIndex = 931
        Me.txtTotCosto.Text = "0,00"
        '
        'chkMostraCostiRicavi
        '
        Me.chkMostraCostiRicavi.AutoSize = True
        Me.chkMostraCostiRicavi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraCostiRicavi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraCostiRicavi.ForeColor = System.Drawing.Color.Navy
        Me.chkMostraCostiRicavi.Location = New System.Drawing.Point(6, 298)
        Me.chkMostraCostiRicavi.Name = "chkMostraCostiRicavi"
        Me.chkMostraCostiRicavi.Size = New System.Drawing.Size(119, 17)
        Me.chkMostraCostiRicavi.TabIndex = 929
        Me.chkMostraCostiRicavi.Text = "Mostra Costi/Ricavi"
        Me.chkMostraCostiRicavi.UseVisualStyleBackColor = True
        '
        'del_piePagFattv
        '
        Me.del_piePagFattv.AutoSize = True
        Me.del_piePagFattv.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.del_piePagFattv.Location = New System.Drawing.Point(544, 194)
        Me.del_piePagFattv.Name = "del_piePagFattv"
        Me.del_piePagFattv.Size = New System.Drawing.Size(50, 13)
        Me.del_piePagFattv.TabIndex = 756
        Me.del_piePagFattv.TabStop = True
        Me.del_piePagFattv.Text = "Cancella"
        '
        'del_noteFattV
        '
        Me.del_noteFattV.AutoSize = True
        Me.del_noteFattV.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.del_noteFattV.Location = New System.Drawing.Point(544, 35)
        Me.del_noteFattV.Name = "del_noteFattV"
        Me.del_noteFattV.Size = New System.Drawing.Size(50, 13)
        Me.del_noteFattV.TabIndex = 755
        Me.del_noteFattV.TabStop = True
        Me.del_noteFattV.Text = "Cancella"
        '
        'cmbNotePieDiPagina
        '
        Me.cmbNotePieDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotePieDiPagina.Location = New System.Drawing.Point(6, 210)
        Me.cmbNotePieDiPagina.Multiline = True
        Me.cmbNotePieDiPagina.Name = "cmbNotePieDiPagina"
        Me.cmbNotePieDiPagina.Size = New System.Drawing.Size(588, 64)
        Me.cmbNotePieDiPagina.TabIndex = 2
        '
        'btnNotePièDiPagina
        '
        Me.btnNotePièDiPagina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotePièDiPagina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotePièDiPagina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotePièDiPagina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotePièDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotePièDiPagina.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnNotePièDiPagina.Location = New System.Drawing.Point(600, 210)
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
        Me.Label16.Location = New System.Drawing.Point(6, 194)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(327, 13)
        Me.Label16.TabIndex = 493
        Me.Label16.Text = "Inserimento Note a piè di pagina (Stampa foglio di vendita A4)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(305, 13)
        Me.Label17.TabIndex = 491
        Me.Label17.Text = "Inserimento Note aggiuntive (Stampa foglio di vendita A4)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnNoteDoc
        '
        Me.btnNoteDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNoteDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoteDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNoteDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoteDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoteDoc.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnNoteDoc.Location = New System.Drawing.Point(600, 51)
        Me.btnNoteDoc.Name = "btnNoteDoc"
        Me.btnNoteDoc.Size = New System.Drawing.Size(30, 30)
        Me.btnNoteDoc.TabIndex = 490
        Me.btnNoteDoc.TabStop = False
        Me.btnNoteDoc.UseVisualStyleBackColor = False
        '
        'txtNoteGeneriche
        '
        Me.txtNoteGeneriche.Font = New System.Drawing.Font("Segoe UI", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteGeneriche.Location = New System.Drawing.Point(6, 51)
        Me.txtNoteGeneriche.Multiline = True
        Me.txtNoteGeneriche.Name = "txtNoteGeneriche"
        Me.txtNoteGeneriche.Size = New System.Drawing.Size(588, 109)
        Me.txtNoteGeneriche.TabIndex = 1
        '
        'btnTornaSchedaPulsanti3
        '
        Me.btnTornaSchedaPulsanti3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTornaSchedaPulsanti3.BackColor = System.Drawing.Color.White
        Me.btnTornaSchedaPulsanti3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTornaSchedaPulsanti3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTornaSchedaPulsanti3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnTornaSchedaPulsanti3.Image = Global.GalsaNor.My.Resources.Resources.w10_return_32px
        Me.btnTornaSchedaPulsanti3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTornaSchedaPulsanti3.Location = New System.Drawing.Point(2, 515)
        Me.btnTornaSchedaPulsanti3.Name = "btnTornaSchedaPulsanti3"
        Me.btnTornaSchedaPulsanti3.Size = New System.Drawing.Size(144, 46)
        Me.btnTornaSchedaPulsanti3.TabIndex = 921
        Me.btnTornaSchedaPulsanti3.Text = "Scheda pulsanti"
        Me.btnTornaSchedaPulsanti3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTornaSchedaPulsanti3.UseVisualStyleBackColor = False
        '
        'MenuDettagli
        '
        Me.MenuDettagli.BackColor = System.Drawing.SystemColors.Info
        Me.MenuDettagli.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfo2, Me.ToolStripSeparator2, Me.MnuImpostaColonne, Me.MnuElimina, Me.MnuGiascenzaPerMagazzino, Me.MnuGiacenzaVarianti, Me.MnuApriArticolo, Me.MnuSpostaRigaSu, Me.MnuSpostaRigaGiù})
        Me.MenuDettagli.Name = "ContextMenuStrip1"
        Me.MenuDettagli.Size = New System.Drawing.Size(243, 186)
        '
        'MnuInfo2
        '
        Me.MnuInfo2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuInfo2.ForeColor = System.Drawing.Color.Crimson
        Me.MnuInfo2.Name = "MnuInfo2"
        Me.MnuInfo2.Size = New System.Drawing.Size(242, 22)
        Me.MnuInfo2.Text = "Articolo Selezionato:"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(239, 6)
        '
        'MnuImpostaColonne
        '
        Me.MnuImpostaColonne.Image = Global.GalsaNor.My.Resources.Resources.img_addColonne20x20
        Me.MnuImpostaColonne.Name = "MnuImpostaColonne"
        Me.MnuImpostaColonne.Size = New System.Drawing.Size(242, 22)
        Me.MnuImpostaColonne.Text = "Nascondi / Visualizza Colonne"
        '
        'MnuElimina
        '
        Me.MnuElimina.Image = Global.GalsaNor.My.Resources.Resources.img_del_in_dg
        Me.MnuElimina.Name = "MnuElimina"
        Me.MnuElimina.Size = New System.Drawing.Size(242, 22)
        Me.MnuElimina.Text = "Elimina"
        '
        'MnuGiascenzaPerMagazzino
        '
        Me.MnuGiascenzaPerMagazzino.Image = Global.GalsaNor.My.Resources.Resources.img_giacenza20x20
        Me.MnuGiascenzaPerMagazzino.Name = "MnuGiascenzaPerMagazzino"
        Me.MnuGiascenzaPerMagazzino.Size = New System.Drawing.Size(242, 22)
        Me.MnuGiascenzaPerMagazzino.Text = "Giacenza per magazzino"
        '
        'MnuGiacenzaVarianti
        '
        Me.MnuGiacenzaVarianti.Image = Global.GalsaNor.My.Resources.Resources.img_giacenza20x20
        Me.MnuGiacenzaVarianti.Name = "MnuGiacenzaVarianti"
        Me.MnuGiacenzaVarianti.Size = New System.Drawing.Size(242, 22)
        Me.MnuGiacenzaVarianti.Text = "Giacenza Varianti (Taglie/Colori)"
        '
        'MnuApriArticolo
        '
        Me.MnuApriArticolo.Image = Global.GalsaNor.My.Resources.Resources.edita_InRiga
        Me.MnuApriArticolo.Name = "MnuApriArticolo"
        Me.MnuApriArticolo.Size = New System.Drawing.Size(242, 22)
        Me.MnuApriArticolo.Text = "Visualizza / Modifica Articolo"
        '
        'MnuSpostaRigaSu
        '
        Me.MnuSpostaRigaSu.Image = Global.GalsaNor.My.Resources.Resources.go_up_20x20
        Me.MnuSpostaRigaSu.Name = "MnuSpostaRigaSu"
        Me.MnuSpostaRigaSu.Size = New System.Drawing.Size(242, 22)
        Me.MnuSpostaRigaSu.Text = "Sposta Su"
        '
        'MnuSpostaRigaGiù
        '
        Me.MnuSpostaRigaGiù.Image = Global.GalsaNor.My.Resources.Resources.go_down_20x20
        Me.MnuSpostaRigaGiù.Name = "MnuSpostaRigaGiù"
        Me.MnuSpostaRigaGiù.Size = New System.Drawing.Size(242, 22)
        Me.MnuSpostaRigaGiù.Text = "Sposta Giù"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBox1.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(111, 17)
        Me.CheckBox1.TabIndex = 734
        Me.CheckBox1.Text = "Scontrino Emesso"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 729)
        Me.Splitter1.TabIndex = 729
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(3, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 729)
        Me.Splitter2.TabIndex = 730
        Me.Splitter2.TabStop = False
        '
        'SplitContainerVB
        '
        Me.SplitContainerVB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerVB.Location = New System.Drawing.Point(8, 50)
        Me.SplitContainerVB.Name = "SplitContainerVB"
        '
        'SplitContainerVB.Panel1
        '
        Me.SplitContainerVB.Panel1.Controls.Add(Me.PanelTastierino)
        Me.SplitContainerVB.Panel1MinSize = 507
        '
        'SplitContainerVB.Panel2
        '
        Me.SplitContainerVB.Panel2.AutoScroll = True
        Me.SplitContainerVB.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainerVB.Panel2.Controls.Add(Me.TabConfigurazione)
        Me.SplitContainerVB.Size = New System.Drawing.Size(1195, 613)
        Me.SplitContainerVB.SplitterDistance = 507
        Me.SplitContainerVB.TabIndex = 731
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnNuovo)
        Me.Panel3.Controls.Add(Me.btnUltimaVendita)
        Me.Panel3.Controls.Add(Me.btnVenditeSospese)
        Me.Panel3.Controls.Add(Me.btnAnteprimaStampa)
        Me.Panel3.Controls.Add(Me.btnRegistra)
        Me.Panel3.Location = New System.Drawing.Point(8, 664)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(513, 62)
        Me.Panel3.TabIndex = 743
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = Global.GalsaNor.My.Resources.Resources.w10_new_copy_30px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNuovo.Location = New System.Drawing.Point(9, 2)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(97, 55)
        Me.btnNuovo.TabIndex = 667
        Me.btnNuovo.Text = "Nuovo (F2)"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnUltimaVendita
        '
        Me.btnUltimaVendita.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUltimaVendita.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUltimaVendita.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUltimaVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUltimaVendita.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUltimaVendita.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnUltimaVendita.ForeColor = System.Drawing.Color.Black
        Me.btnUltimaVendita.Image = Global.GalsaNor.My.Resources.Resources.w10_sale_30px
        Me.btnUltimaVendita.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUltimaVendita.Location = New System.Drawing.Point(300, 2)
        Me.btnUltimaVendita.Name = "btnUltimaVendita"
        Me.btnUltimaVendita.Size = New System.Drawing.Size(97, 55)
        Me.btnUltimaVendita.TabIndex = 739
        Me.btnUltimaVendita.Text = "Ultima Vendita"
        Me.btnUltimaVendita.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUltimaVendita.UseVisualStyleBackColor = False
        '
        'btnVenditeSospese
        '
        Me.btnVenditeSospese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVenditeSospese.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVenditeSospese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVenditeSospese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVenditeSospese.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnVenditeSospese.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnVenditeSospese.ForeColor = System.Drawing.Color.Black
        Me.btnVenditeSospese.Image = Global.GalsaNor.My.Resources.Resources.w10_hibernate_30px
        Me.btnVenditeSospese.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVenditeSospese.Location = New System.Drawing.Point(397, 2)
        Me.btnVenditeSospese.Name = "btnVenditeSospese"
        Me.btnVenditeSospese.Size = New System.Drawing.Size(97, 55)
        Me.btnVenditeSospese.TabIndex = 742
        Me.btnVenditeSospese.Text = "Sospesi (F4)"
        Me.btnVenditeSospese.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVenditeSospese.UseVisualStyleBackColor = False
        '
        'btnAnteprimaStampa
        '
        Me.btnAnteprimaStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnteprimaStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprimaStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprimaStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprimaStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprimaStampa.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAnteprimaStampa.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprimaStampa.Image = Global.GalsaNor.My.Resources.Resources.w10_file_preview_30px
        Me.btnAnteprimaStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(203, 2)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(97, 55)
        Me.btnAnteprimaStampa.TabIndex = 696
        Me.btnAnteprimaStampa.Text = "Stampa Doc."
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'btnRegistra
        '
        Me.btnRegistra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRegistra.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegistra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegistra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegistra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegistra.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRegistra.ForeColor = System.Drawing.Color.Black
        Me.btnRegistra.Image = Global.GalsaNor.My.Resources.Resources.w10_save_close_30px
        Me.btnRegistra.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegistra.Location = New System.Drawing.Point(106, 2)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(97, 55)
        Me.btnRegistra.TabIndex = 12
        Me.btnRegistra.Text = "Registra (F3)"
        Me.btnRegistra.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRegistra.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDFattura"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Num. Doc."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle13.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod. Art."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Format = "N1"
        DataGridViewCellStyle14.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn5.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Format = "N1"
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn6.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 250
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 250
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle16.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn8.HeaderText = "Q.tà"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 250
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Listino"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 250
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle18.Format = "N2"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn11.HeaderText = "Prz. iva escl"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn12.HeaderText = "Prz. iva incl"
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle20.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn13.HeaderText = "Sc.1"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 40
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle21.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn14.HeaderText = "Sc.2"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 40
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle22.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn15.HeaderText = "Sc.3"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 40
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle23.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn16.HeaderText = "Sc.4"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 40
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle24.NullValue = "0"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn17.HeaderText = "Sc.5"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 40
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn18.HeaderText = "Prz. Unit. Sc."
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn19.HeaderText = "Prz. Unit. Sc. Ivato"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle27.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn20.HeaderText = "Tot. Imponibile"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 40
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle28.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn21.HeaderText = "Tot. Imposta"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDarticolo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.NullValue = "0"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn23.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn24.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = "0"
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn25.HeaderText = "IDCategorie"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = "0"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn26.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle34.Format = "N2"
        DataGridViewCellStyle34.NullValue = "0"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn27.HeaderText = "Importo ivato"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn28.HeaderText = "% Provvigione"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn29.HeaderText = "% Ricarico"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 110
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle37.Format = "N2"
        DataGridViewCellStyle37.NullValue = "0"
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn30.HeaderText = "Prz. Acquisto"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 80
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle38.Format = "N2"
        DataGridViewCellStyle38.NullValue = "0"
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn31.HeaderText = "Prz. Acq. Ivato"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 110
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle39.Format = "N3"
        DataGridViewCellStyle39.NullValue = "0"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn32.HeaderText = "Tot. Ricavo Impon."
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle40.NullValue = "0"
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn33.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 80
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle41.NullValue = "0"
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn34.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 110
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle42.NullValue = "0"
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn35.HeaderText = "IDColore"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 110
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle43.NullValue = "0"
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn36.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle44.NullValue = "0"
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn37.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle45.NullValue = "0"
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn38.HeaderText = "IDDoc.Incluso"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 80
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewCellStyle46.NullValue = "0"
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn39.HeaderText = "IDTipoDocIncluso"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 60
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = "0"
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn40.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 80
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.Format = "N0"
        DataGridViewCellStyle48.NullValue = "1"
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn41.HeaderText = "Reparto"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 60
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle49.Format = "d"
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn42.HeaderText = "Seriale\Lotto"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 60
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle50.Format = "d"
        DataGridViewCellStyle50.NullValue = Nothing
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn43.HeaderText = "Data Scad. Lotto"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        Me.DataGridViewTextBoxColumn43.Width = 120
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle51.Format = "d"
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn44.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn44.Width = 120
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle52.Format = "N0"
        DataGridViewCellStyle52.NullValue = "0"
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn45.HeaderText = "IDTipologiaArt"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        Me.DataGridViewTextBoxColumn45.Width = 120
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle53.Format = "N0"
        DataGridViewCellStyle53.NullValue = "0"
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn46.HeaderText = "IDFornRif"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        DataGridViewCellStyle54.Format = "N0"
        DataGridViewCellStyle54.NullValue = "0"
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn47.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        DataGridViewCellStyle55.Format = "d"
        DataGridViewCellStyle55.NullValue = Nothing
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn49.HeaderText = "IDFattura"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        Me.DataGridViewTextBoxColumn49.Width = 110
        '
        'DataGridViewTextBoxColumn50
        '
        DataGridViewCellStyle56.Format = "d"
        DataGridViewCellStyle56.NullValue = Nothing
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn50.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        Me.DataGridViewTextBoxColumn50.Width = 120
        '
        'DataGridViewTextBoxColumn51
        '
        DataGridViewCellStyle57.Format = "d"
        DataGridViewCellStyle57.NullValue = Nothing
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn51.HeaderText = "Data Scad. Rata"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        Me.DataGridViewTextBoxColumn51.Width = 110
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewCellStyle58.Format = "d"
        DataGridViewCellStyle58.NullValue = Nothing
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn52.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Visible = False
        Me.DataGridViewTextBoxColumn52.Width = 120
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle59.Format = "N2"
        DataGridViewCellStyle59.NullValue = "0"
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn53.HeaderText = "Importo Rata"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        Me.DataGridViewTextBoxColumn53.Width = 110
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle60.Format = "d"
        DataGridViewCellStyle60.NullValue = Nothing
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn54.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        Me.DataGridViewTextBoxColumn54.Width = 120
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewCellStyle61.Format = "N2"
        DataGridViewCellStyle61.NullValue = "0"
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn55.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        Me.DataGridViewTextBoxColumn55.Width = 150
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewCellStyle62.Format = "N2"
        DataGridViewCellStyle62.NullValue = "0"
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn56.HeaderText = "TipoDocumento"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
    End Sub

End Class
