Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Documenti))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(361, 302)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(101, 15)
        Me.Label95.TabIndex = 709
        Me.Label95.Text = "IDAnagrAssociato"
        Me.Label95.Visible = False
        '
        'LinkAltriIndirizzi
        '
        Me.LinkAltriIndirizzi.AutoSize = True
        Me.LinkAltriIndirizzi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkAltriIndirizzi.Location = New System.Drawing.Point(273, 86)
        Me.LinkAltriIndirizzi.Name = "LinkAltriIndirizzi"
        Me.LinkAltriIndirizzi.Size = New System.Drawing.Size(164, 15)
        Me.LinkAltriIndirizzi.TabIndex = 682
        Me.LinkAltriIndirizzi.TabStop = True
        Me.LinkAltriIndirizzi.Text = "Altri Indirizzi di Destinazione..."
        '
        'txtIDNominativoAssociatoAlDoc
        '
        Me.txtIDNominativoAssociatoAlDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDNominativoAssociatoAlDoc.Location = New System.Drawing.Point(468, 298)
        Me.txtIDNominativoAssociatoAlDoc.Name = "txtIDNominativoAssociatoAlDoc"
        Me.txtIDNominativoAssociatoAlDoc.Size = New System.Drawing.Size(53, 23)
        Me.txtIDNominativoAssociatoAlDoc.TabIndex = 708
        Me.txtIDNominativoAssociatoAlDoc.Visible = False
        '
        'btnNazioneD2
        '
        Me.btnNazioneD2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNazioneD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNazioneD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNazioneD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNazioneD2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNazioneD2.Image = My.Resources.Resources.w10_search_25px
        Me.btnNazioneD2.Location = New System.Drawing.Point(491, 210)
        Me.btnNazioneD2.Name = "btnNazioneD2"
        Me.btnNazioneD2.Size = New System.Drawing.Size(30, 30)
        Me.btnNazioneD2.TabIndex = 690
        Me.btnNazioneD2.TabStop = False
        Me.btnNazioneD2.UseVisualStyleBackColor = False
        '
        'cmbNazione_D2
        '
        Me.cmbNazione_D2.AcceptsReturn = True
        Me.cmbNazione_D2.AcceptsTab = True
        Me.cmbNazione_D2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNazione_D2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNazione_D2.Location = New System.Drawing.Point(7, 216)
        Me.cmbNazione_D2.Name = "cmbNazione_D2"
        Me.cmbNazione_D2.Size = New System.Drawing.Size(478, 23)
        Me.cmbNazione_D2.TabIndex = 689
        '
        'txtCittà_D2
        '
        Me.txtCittà_D2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCittà_D2.Location = New System.Drawing.Point(7, 157)
        Me.txtCittà_D2.Name = "txtCittà_D2"
        Me.txtCittà_D2.Size = New System.Drawing.Size(315, 23)
        Me.txtCittà_D2.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(456, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 15)
        Me.Label11.TabIndex = 684
        Me.Label11.Text = "CAP"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'panNOminativiAsociati
        '
        Me.panNOminativiAsociati.BackColor = System.Drawing.SystemColors.Info
        Me.panNOminativiAsociati.Controls.Add(Me.lnkEliminaAssoc)
        Me.panNOminativiAsociati.Controls.Add(Me.Label94)
        Me.panNOminativiAsociati.Controls.Add(Me.txtNominativoAssociatoAlDoc)
        Me.panNOminativiAsociati.Controls.Add(Me.btnApriEAssociaNominativoAlDoc)
        Me.panNOminativiAsociati.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panNOminativiAsociati.Location = New System.Drawing.Point(3, 427)
        Me.panNOminativiAsociati.Name = "panNOminativiAsociati"
        Me.panNOminativiAsociati.Size = New System.Drawing.Size(524, 42)
        Me.panNOminativiAsociati.TabIndex = 708
        Me.panNOminativiAsociati.Visible = False
        '
        'lnkEliminaAssoc
        '
        Me.lnkEliminaAssoc.AutoSize = True
        Me.lnkEliminaAssoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lnkEliminaAssoc.Location = New System.Drawing.Point(367, 3)
        Me.lnkEliminaAssoc.Name = "lnkEliminaAssoc"
        Me.lnkEliminaAssoc.Size = New System.Drawing.Size(48, 13)
        Me.lnkEliminaAssoc.TabIndex = 730
        Me.lnkEliminaAssoc.TabStop = True
        Me.lnkEliminaAssoc.Text = "Cancella"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label94.Location = New System.Drawing.Point(12, 2)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(314, 15)
        Me.Label94.TabIndex = 707
        Me.Label94.Text = "Associa Documento al Medico per il paziente selezionato"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtNominativoAssociatoAlDoc
        '
        Me.txtNominativoAssociatoAlDoc.AcceptsReturn = True
        Me.txtNominativoAssociatoAlDoc.AcceptsTab = True
        Me.txtNominativoAssociatoAlDoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtNominativoAssociatoAlDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNominativoAssociatoAlDoc.Location = New System.Drawing.Point(5, 17)
        Me.txtNominativoAssociatoAlDoc.Name = "txtNominativoAssociatoAlDoc"
        Me.txtNominativoAssociatoAlDoc.ReadOnly = True
        Me.txtNominativoAssociatoAlDoc.Size = New System.Drawing.Size(410, 21)
        Me.txtNominativoAssociatoAlDoc.TabIndex = 691
        '
        'btnApriEAssociaNominativoAlDoc
        '
        Me.btnApriEAssociaNominativoAlDoc.BackgroundImage = CType(resources.GetObject("btnApriEAssociaNominativoAlDoc.BackgroundImage"), System.Drawing.Image)
        Me.btnApriEAssociaNominativoAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriEAssociaNominativoAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriEAssociaNominativoAlDoc.Location = New System.Drawing.Point(418, 9)
        Me.btnApriEAssociaNominativoAlDoc.Name = "btnApriEAssociaNominativoAlDoc"
        Me.btnApriEAssociaNominativoAlDoc.Size = New System.Drawing.Size(32, 30)
        Me.btnApriEAssociaNominativoAlDoc.TabIndex = 692
        Me.btnApriEAssociaNominativoAlDoc.TabStop = False
        Me.btnApriEAssociaNominativoAlDoc.UseVisualStyleBackColor = True
        '
        'btnComuneD2
        '
        Me.btnComuneD2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnComuneD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnComuneD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnComuneD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComuneD2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComuneD2.Image = My.Resources.Resources.w10_search_25px
        Me.btnComuneD2.Location = New System.Drawing.Point(325, 151)
        Me.btnComuneD2.Name = "btnComuneD2"
        Me.btnComuneD2.Size = New System.Drawing.Size(30, 30)
        Me.btnComuneD2.TabIndex = 687
        Me.btnComuneD2.TabStop = False
        Me.btnComuneD2.UseVisualStyleBackColor = False
        '
        'LinkUgualeAlDestinatario
        '
        Me.LinkUgualeAlDestinatario.AutoSize = True
        Me.LinkUgualeAlDestinatario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkUgualeAlDestinatario.Location = New System.Drawing.Point(365, 5)
        Me.LinkUgualeAlDestinatario.Name = "LinkUgualeAlDestinatario"
        Me.LinkUgualeAlDestinatario.Size = New System.Drawing.Size(168, 15)
        Me.LinkUgualeAlDestinatario.TabIndex = 686
        Me.LinkUgualeAlDestinatario.TabStop = True
        Me.LinkUgualeAlDestinatario.Text = "Imposta Uguale al Destinatario"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(14, 139)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(157, 15)
        Me.Label64.TabIndex = 685
        Me.Label64.Text = "Città / Comune di Residenza"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(13, 33)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(93, 15)
        Me.Label65.TabIndex = 532
        Me.Label65.Text = "Denominazione "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 198)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 15)
        Me.Label25.TabIndex = 526
        Me.Label25.Text = "Nazione / Stato"
        '
        'lblTipologiaNominativo
        '
        Me.lblTipologiaNominativo.AutoSize = True
        Me.lblTipologiaNominativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipologiaNominativo.Location = New System.Drawing.Point(396, 279)
        Me.lblTipologiaNominativo.Name = "lblTipologiaNominativo"
        Me.lblTipologiaNominativo.Size = New System.Drawing.Size(67, 15)
        Me.lblTipologiaNominativo.TabIndex = 689
        Me.lblTipologiaNominativo.Text = "IDTipologia"
        Me.lblTipologiaNominativo.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(370, 137)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(56, 15)
        Me.Label60.TabIndex = 522
        Me.Label60.Text = "Provincia"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtProvincia_D2
        '
        Me.txtProvincia_D2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia_D2.Location = New System.Drawing.Point(371, 154)
        Me.txtProvincia_D2.Name = "txtProvincia_D2"
        Me.txtProvincia_D2.Size = New System.Drawing.Size(69, 23)
        Me.txtProvincia_D2.TabIndex = 11
        '
        'txtCap_D2
        '
        Me.txtCap_D2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCap_D2.Location = New System.Drawing.Point(454, 154)
        Me.txtCap_D2.Name = "txtCap_D2"
        Me.txtCap_D2.Size = New System.Drawing.Size(69, 23)
        Me.txtCap_D2.TabIndex = 12
        '
        'txtIDTipologiaSoggetto
        '
        Me.txtIDTipologiaSoggetto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDTipologiaSoggetto.Location = New System.Drawing.Point(468, 276)
        Me.txtIDTipologiaSoggetto.Name = "txtIDTipologiaSoggetto"
        Me.txtIDTipologiaSoggetto.Size = New System.Drawing.Size(53, 23)
        Me.txtIDTipologiaSoggetto.TabIndex = 688
        Me.txtIDTipologiaSoggetto.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(13, 85)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(51, 15)
        Me.Label61.TabIndex = 519
        Me.Label61.Text = "Indirizzo"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label49.Location = New System.Drawing.Point(8, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(85, 17)
        Me.Label49.TabIndex = 505
        Me.Label49.Text = "Destinazione"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzo_D2
        '
        Me.txtIndirizzo_D2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzo_D2.Location = New System.Drawing.Point(7, 104)
        Me.txtIndirizzo_D2.MaxLength = 100
        Me.txtIndirizzo_D2.Name = "txtIndirizzo_D2"
        Me.txtIndirizzo_D2.Size = New System.Drawing.Size(516, 23)
        Me.txtIndirizzo_D2.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(384, 258)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(78, 15)
        Me.Label26.TabIndex = 687
        Me.Label26.Text = "TipoContatto"
        Me.Label26.Visible = False
        '
        'txtRagSociale_D2
        '
        Me.txtRagSociale_D2.BackColor = System.Drawing.SystemColors.Window
        Me.txtRagSociale_D2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSociale_D2.Location = New System.Drawing.Point(7, 52)
        Me.txtRagSociale_D2.Name = "txtRagSociale_D2"
        Me.txtRagSociale_D2.Size = New System.Drawing.Size(514, 23)
        Me.txtRagSociale_D2.TabIndex = 8
        '
        'txtTipoContatto
        '
        Me.txtTipoContatto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoContatto.Location = New System.Drawing.Point(468, 254)
        Me.txtTipoContatto.Name = "txtTipoContatto"
        Me.txtTipoContatto.Size = New System.Drawing.Size(53, 23)
        Me.txtTipoContatto.TabIndex = 501
        Me.txtTipoContatto.Visible = False
        '
        'TabPageScadenzePag
        '
        Me.TabPageScadenzePag.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageScadenzePag.Controls.Add(Me.PanTotaliRate)
        Me.TabPageScadenzePag.Controls.Add(Me.panelInsScadenzeEPagamenti)
        Me.TabPageScadenzePag.Controls.Add(Me.GroupBox8)
        Me.TabPageScadenzePag.Controls.Add(Me.panelScadenze)
        Me.TabPageScadenzePag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageScadenzePag.Location = New System.Drawing.Point(4, 22)
        Me.TabPageScadenzePag.Name = "TabPageScadenzePag"
        Me.TabPageScadenzePag.Size = New System.Drawing.Size(1098, 491)
        Me.TabPageScadenzePag.TabIndex = 3
        Me.TabPageScadenzePag.Text = "Scadenze Pagamenti"
        '
        'PanTotaliRate
        '
        Me.PanTotaliRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanTotaliRate.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanTotaliRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanTotaliRate.Controls.Add(Me.lblNotaRate)
        Me.PanTotaliRate.Controls.Add(Me.Label76)
        Me.PanTotaliRate.Controls.Add(Me.txtTotImportoRate)
        Me.PanTotaliRate.Controls.Add(Me.Label3)
        Me.PanTotaliRate.Controls.Add(Me.txtAcconto)
        Me.PanTotaliRate.Controls.Add(Me.panStatoDoc)
        Me.PanTotaliRate.Controls.Add(Me.Label7)
        Me.PanTotaliRate.Controls.Add(Me.Label6)
        Me.PanTotaliRate.Controls.Add(Me.txtTotImportoPagamento)
        Me.PanTotaliRate.Controls.Add(Me.txtSaldato)
        Me.PanTotaliRate.Controls.Add(Me.txtDaSaldare)
        Me.PanTotaliRate.Location = New System.Drawing.Point(10, 414)
        Me.PanTotaliRate.Name = "PanTotaliRate"
        Me.PanTotaliRate.Size = New System.Drawing.Size(1078, 71)
        Me.PanTotaliRate.TabIndex = 494
        '
        'lblNotaRate
        '
        Me.lblNotaRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNotaRate.AutoSize = True
        Me.lblNotaRate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNotaRate.ForeColor = System.Drawing.Color.Blue
        Me.lblNotaRate.Location = New System.Drawing.Point(5, 0)
        Me.lblNotaRate.Name = "lblNotaRate"
        Me.lblNotaRate.Size = New System.Drawing.Size(275, 17)
        Me.lblNotaRate.TabIndex = 901
        Me.lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento"
        '
        'Label76
        '
        Me.Label76.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(466, 12)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(95, 13)
        Me.Label76.TabIndex = 667
        Me.Label76.Text = "Tot. Importo Rate"
        '
        'txtTotImportoRate
        '
        Me.txtTotImportoRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoRate.BackColor = System.Drawing.Color.GhostWhite
        Me.txtTotImportoRate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoRate.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoRate.Location = New System.Drawing.Point(465, 30)
        Me.txtTotImportoRate.Name = "txtTotImportoRate"
        Me.txtTotImportoRate.ReadOnly = True
        Me.txtTotImportoRate.Size = New System.Drawing.Size(99, 25)
        Me.txtTotImportoRate.TabIndex = 666
        Me.txtTotImportoRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(372, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 665
        Me.Label3.Text = "Tot. Acconto"
        '
        'txtAcconto
        '
        Me.txtAcconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtAcconto.BackColor = System.Drawing.Color.GhostWhite
        Me.txtAcconto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcconto.ForeColor = System.Drawing.Color.Blue
        Me.txtAcconto.Location = New System.Drawing.Point(358, 30)
        Me.txtAcconto.Name = "txtAcconto"
        Me.txtAcconto.ReadOnly = True
        Me.txtAcconto.Size = New System.Drawing.Size(99, 25)
        Me.txtAcconto.TabIndex = 664
        Me.txtAcconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panStatoDoc
        '
        Me.panStatoDoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panStatoDoc.Controls.Add(Me.txtDataSaldoDoc)
        Me.panStatoDoc.Controls.Add(Me.lnkCancellaDataSaldo)
        Me.panStatoDoc.Controls.Add(Me.Label43)
        Me.panStatoDoc.Controls.Add(Me.linkModDataSaldoDoc)
        Me.panStatoDoc.Controls.Add(Me.panInfoPagDoc)
        Me.panStatoDoc.Location = New System.Drawing.Point(788, -1)
        Me.panStatoDoc.Name = "panStatoDoc"
        Me.panStatoDoc.Size = New System.Drawing.Size(288, 70)
        Me.panStatoDoc.TabIndex = 663
        '
        'txtDataSaldoDoc
        '
        Me.txtDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDataSaldoDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataSaldoDoc.Enabled = False
        Me.txtDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDataSaldoDoc.Location = New System.Drawing.Point(8, 31)
        Me.txtDataSaldoDoc.Mask = "00/00/0000"
        Me.txtDataSaldoDoc.Name = "txtDataSaldoDoc"
        Me.txtDataSaldoDoc.Size = New System.Drawing.Size(99, 23)
        Me.txtDataSaldoDoc.TabIndex = 658
        Me.txtDataSaldoDoc.ValidatingType = GetType(Date)
        '
        'lnkCancellaDataSaldo
        '
        Me.lnkCancellaDataSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkCancellaDataSaldo.AutoSize = True
        Me.lnkCancellaDataSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCancellaDataSaldo.Location = New System.Drawing.Point(58, 55)
        Me.lnkCancellaDataSaldo.Name = "lnkCancellaDataSaldo"
        Me.lnkCancellaDataSaldo.Size = New System.Drawing.Size(48, 13)
        Me.lnkCancellaDataSaldo.TabIndex = 662
        Me.lnkCancellaDataSaldo.TabStop = True
        Me.lnkCancellaDataSaldo.Text = "Cancella"
        Me.lnkCancellaDataSaldo.Visible = False
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(8, 13)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(94, 15)
        Me.Label43.TabIndex = 659
        Me.Label43.Text = "Data Saldo Doc."
        '
        'linkModDataSaldoDoc
        '
        Me.linkModDataSaldoDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linkModDataSaldoDoc.AutoSize = True
        Me.linkModDataSaldoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkModDataSaldoDoc.Location = New System.Drawing.Point(4, 55)
        Me.linkModDataSaldoDoc.Name = "linkModDataSaldoDoc"
        Me.linkModDataSaldoDoc.Size = New System.Drawing.Size(49, 13)
        Me.linkModDataSaldoDoc.TabIndex = 660
        Me.linkModDataSaldoDoc.TabStop = True
        Me.linkModDataSaldoDoc.Text = "Aggiorna"
        '
        'panInfoPagDoc
        '
        Me.panInfoPagDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panInfoPagDoc.BackColor = System.Drawing.Color.LightSalmon
        Me.panInfoPagDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInfoPagDoc.Controls.Add(Me.opzDocSaldato)
        Me.panInfoPagDoc.Controls.Add(Me.Label62)
        Me.panInfoPagDoc.Location = New System.Drawing.Point(125, 13)
        Me.panInfoPagDoc.Name = "panInfoPagDoc"
        Me.panInfoPagDoc.Size = New System.Drawing.Size(144, 45)
        Me.panInfoPagDoc.TabIndex = 651
        '
        'opzDocSaldato
        '
        Me.opzDocSaldato.AutoSize = True
        Me.opzDocSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDocSaldato.Enabled = False
        Me.opzDocSaldato.Location = New System.Drawing.Point(37, 23)
        Me.opzDocSaldato.Name = "opzDocSaldato"
        Me.opzDocSaldato.Size = New System.Drawing.Size(73, 20)
        Me.opzDocSaldato.TabIndex = 639
        Me.opzDocSaldato.TabStop = False
        Me.opzDocSaldato.Text = "Saldato"
        Me.opzDocSaldato.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label62.Location = New System.Drawing.Point(9, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(127, 15)
        Me.Label62.TabIndex = 627
        Me.Label62.Text = "Stato Pagamento Doc."
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(699, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 586
        Me.Label7.Text = "Da Saldare"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(598, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 585
        Me.Label6.Text = "Saldato"
        '
        'txtTotImportoPagamento
        '
        Me.txtTotImportoPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotImportoPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotImportoPagamento.ForeColor = System.Drawing.Color.Blue
        Me.txtTotImportoPagamento.Location = New System.Drawing.Point(281, 36)
        Me.txtTotImportoPagamento.Name = "txtTotImportoPagamento"
        Me.txtTotImportoPagamento.Size = New System.Drawing.Size(67, 22)
        Me.txtTotImportoPagamento.TabIndex = 456
        Me.txtTotImportoPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotImportoPagamento.Visible = False
        '
        'txtSaldato
        '
        Me.txtSaldato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSaldato.BackColor = System.Drawing.Color.GhostWhite
        Me.txtSaldato.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldato.ForeColor = System.Drawing.Color.Green
        Me.txtSaldato.Location = New System.Drawing.Point(572, 30)
        Me.txtSaldato.Name = "txtSaldato"
        Me.txtSaldato.ReadOnly = True
        Me.txtSaldato.Size = New System.Drawing.Size(99, 25)
        Me.txtSaldato.TabIndex = 452
        Me.txtSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDaSaldare
        '
        Me.txtDaSaldare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDaSaldare.BackColor = System.Drawing.Color.GhostWhite
        Me.txtDaSaldare.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaSaldare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDaSaldare.Location = New System.Drawing.Point(681, 30)
        Me.txtDaSaldare.Name = "txtDaSaldare"
        Me.txtDaSaldare.ReadOnly = True
        Me.txtDaSaldare.Size = New System.Drawing.Size(99, 25)
        Me.txtDaSaldare.TabIndex = 454
        Me.txtDaSaldare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panelInsScadenzeEPagamenti
        '
        Me.panelInsScadenzeEPagamenti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelInsScadenzeEPagamenti.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.chkFattEmessa)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.lblFatturaEmessa)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.BtnFatturaEmessa)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.opzStampaPagamentiAggiornati)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.opzStampaPagPrimaRegistrazione)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnAcconto)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnAggiungiPagamento)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnEliminaPagamento)
        Me.panelInsScadenzeEPagamenti.Controls.Add(Me.btnModificaPagamento)
        Me.panelInsScadenzeEPagamenti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelInsScadenzeEPagamenti.Location = New System.Drawing.Point(451, 5)
        Me.panelInsScadenzeEPagamenti.Name = "panelInsScadenzeEPagamenti"
        Me.panelInsScadenzeEPagamenti.Size = New System.Drawing.Size(640, 110)
        Me.panelInsScadenzeEPagamenti.TabIndex = 493
        Me.panelInsScadenzeEPagamenti.TabStop = False
        Me.panelInsScadenzeEPagamenti.Text = "Inserimento Libero Scadenze e Pagamenti"
        '
        'chkFattEmessa
        '
        Me.chkFattEmessa.AutoSize = True
        Me.chkFattEmessa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFattEmessa.Location = New System.Drawing.Point(426, 85)
        Me.chkFattEmessa.Name = "chkFattEmessa"
        Me.chkFattEmessa.Size = New System.Drawing.Size(15, 14)
        Me.chkFattEmessa.TabIndex = 706
        Me.chkFattEmessa.UseVisualStyleBackColor = True
        Me.chkFattEmessa.Visible = False
        '
        'lblFatturaEmessa
        '
        Me.lblFatturaEmessa.AutoSize = True
        Me.lblFatturaEmessa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblFatturaEmessa.Location = New System.Drawing.Point(423, 62)
        Me.lblFatturaEmessa.Name = "lblFatturaEmessa"
        Me.lblFatturaEmessa.Size = New System.Drawing.Size(80, 13)
        Me.lblFatturaEmessa.TabIndex = 705
        Me.lblFatturaEmessa.Text = "Fattura Emessa"
        '
        'BtnFatturaEmessa
        '
        Me.BtnFatturaEmessa.BackColor = System.Drawing.Color.White
        Me.BtnFatturaEmessa.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.BtnFatturaEmessa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnFatturaEmessa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFatturaEmessa.Location = New System.Drawing.Point(450, 77)
        Me.BtnFatturaEmessa.Name = "BtnFatturaEmessa"
        Me.BtnFatturaEmessa.Size = New System.Drawing.Size(30, 30)
        Me.BtnFatturaEmessa.TabIndex = 704
        Me.BtnFatturaEmessa.UseVisualStyleBackColor = False
        Me.BtnFatturaEmessa.Visible = False
        '
        'opzStampaPagamentiAggiornati
        '
        Me.opzStampaPagamentiAggiornati.AutoSize = True
        Me.opzStampaPagamentiAggiornati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPagamentiAggiornati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaPagamentiAggiornati.Location = New System.Drawing.Point(15, 83)
        Me.opzStampaPagamentiAggiornati.Name = "opzStampaPagamentiAggiornati"
        Me.opzStampaPagamentiAggiornati.Size = New System.Drawing.Size(242, 19)
        Me.opzStampaPagamentiAggiornati.TabIndex = 668
        Me.opzStampaPagamentiAggiornati.Text = "Stampa in Fattura pagamenti aggiornati"
        Me.opzStampaPagamentiAggiornati.UseVisualStyleBackColor = True
        Me.opzStampaPagamentiAggiornati.Visible = False
        '
        'opzStampaPagPrimaRegistrazione
        '
        Me.opzStampaPagPrimaRegistrazione.AutoSize = True
        Me.opzStampaPagPrimaRegistrazione.Checked = True
        Me.opzStampaPagPrimaRegistrazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPagPrimaRegistrazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaPagPrimaRegistrazione.Location = New System.Drawing.Point(15, 62)
        Me.opzStampaPagPrimaRegistrazione.Name = "opzStampaPagPrimaRegistrazione"
        Me.opzStampaPagPrimaRegistrazione.Size = New System.Drawing.Size(327, 19)
        Me.opzStampaPagPrimaRegistrazione.TabIndex = 667
        Me.opzStampaPagPrimaRegistrazione.TabStop = True
        Me.opzStampaPagPrimaRegistrazione.Text = "Stampa i pagamenti della fattura emessa e consegnata"
        Me.opzStampaPagPrimaRegistrazione.UseVisualStyleBackColor = True
        Me.opzStampaPagPrimaRegistrazione.Visible = False
        '
        'btnAcconto
        '
        Me.btnAcconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAcconto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAcconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAcconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnAcconto.ForeColor = System.Drawing.Color.Black
        Me.btnAcconto.Image = My.Resources.Resources.w10_deposit_32px
        Me.btnAcconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAcconto.Location = New System.Drawing.Point(14, 20)
        Me.btnAcconto.Name = "btnAcconto"
        Me.btnAcconto.Size = New System.Drawing.Size(120, 40)
        Me.btnAcconto.TabIndex = 452
        Me.btnAcconto.Text = "Inserisci" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acconto"
        Me.btnAcconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAcconto.UseVisualStyleBackColor = False
        '
        'btnAggiungiPagamento
        '
        Me.btnAggiungiPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiPagamento.Image = My.Resources.Resources.w10_time_limit_32px
        Me.btnAggiungiPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiPagamento.Location = New System.Drawing.Point(134, 20)
        Me.btnAggiungiPagamento.Name = "btnAggiungiPagamento"
        Me.btnAggiungiPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnAggiungiPagamento.TabIndex = 449
        Me.btnAggiungiPagamento.Text = "Aggiungi Scadenza"
        Me.btnAggiungiPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiPagamento.UseVisualStyleBackColor = False
        '
        'btnEliminaPagamento
        '
        Me.btnEliminaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnEliminaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnEliminaPagamento.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnEliminaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaPagamento.Location = New System.Drawing.Point(374, 20)
        Me.btnEliminaPagamento.Name = "btnEliminaPagamento"
        Me.btnEliminaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnEliminaPagamento.TabIndex = 451
        Me.btnEliminaPagamento.Text = "Elimina"
        Me.btnEliminaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaPagamento.UseVisualStyleBackColor = False
        '
        'btnModificaPagamento
        '
        Me.btnModificaPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModificaPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModificaPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificaPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificaPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnModificaPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnModificaPagamento.Image = My.Resources.Resources.w10_edit_property_32px
        Me.btnModificaPagamento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificaPagamento.Location = New System.Drawing.Point(254, 20)
        Me.btnModificaPagamento.Name = "btnModificaPagamento"
        Me.btnModificaPagamento.Size = New System.Drawing.Size(120, 40)
        Me.btnModificaPagamento.TabIndex = 450
        Me.btnModificaPagamento.Text = "Modifica"
        Me.btnModificaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificaPagamento.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.Label115)
        Me.GroupBox8.Controls.Add(Me.txtBancaAzienda)
        Me.GroupBox8.Controls.Add(Me.txtIDBancaNs)
        Me.GroupBox8.Controls.Add(Me.btnBanca)
        Me.GroupBox8.Controls.Add(Me.lblBancaRifAzienda)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Controls.Add(Me.btnPagamento)
        Me.GroupBox8.Controls.Add(Me.cmbPagamento)
        Me.GroupBox8.Controls.Add(Me.btnInsModPagDaElenco)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(10, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(435, 110)
        Me.GroupBox8.TabIndex = 491
        Me.GroupBox8.TabStop = False
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(382, 8)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(48, 13)
        Me.Label115.TabIndex = 694
        Me.Label115.Text = "Inserisci"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBancaAzienda
        '
        Me.txtBancaAzienda.AcceptsReturn = True
        Me.txtBancaAzienda.AcceptsTab = True
        Me.txtBancaAzienda.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtBancaAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancaAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBancaAzienda.Location = New System.Drawing.Point(9, 75)
        Me.txtBancaAzienda.MaxLength = 3276700
        Me.txtBancaAzienda.Name = "txtBancaAzienda"
        Me.txtBancaAzienda.ReadOnly = True
        Me.txtBancaAzienda.Size = New System.Drawing.Size(340, 22)
        Me.txtBancaAzienda.TabIndex = 688
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(389, 72)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(35, 20)
        Me.txtIDBancaNs.TabIndex = 654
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
        Me.btnBanca.Location = New System.Drawing.Point(351, 69)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(32, 30)
        Me.btnBanca.TabIndex = 653
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(12, 57)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(117, 13)
        Me.lblBancaRifAzienda.TabIndex = 651
        Me.lblBancaRifAzienda.Text = "Banca Rif. ns Azienda"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(12, 14)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(191, 13)
        Me.Label33.TabIndex = 588
        Me.Label33.Text = "Seleziona la Modalità di Pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnPagamento
        '
        Me.btnPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnPagamento.Image = My.Resources.Resources.w10_search_25px
        Me.btnPagamento.Location = New System.Drawing.Point(351, 25)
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
        Me.cmbPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPagamento.FormattingEnabled = True
        Me.cmbPagamento.Location = New System.Drawing.Point(9, 30)
        Me.cmbPagamento.Name = "cmbPagamento"
        Me.cmbPagamento.Size = New System.Drawing.Size(340, 21)
        Me.cmbPagamento.TabIndex = 425
        Me.cmbPagamento.ValueMember = "IDModPagamento"
        '
        'btnInsModPagDaElenco
        '
        Me.btnInsModPagDaElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsModPagDaElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnInsModPagDaElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsModPagDaElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsModPagDaElenco.Image = My.Resources.Resources.w10_insert_32px
        Me.btnInsModPagDaElenco.Location = New System.Drawing.Point(385, 24)
        Me.btnInsModPagDaElenco.Name = "btnInsModPagDaElenco"
        Me.btnInsModPagDaElenco.Size = New System.Drawing.Size(43, 31)
        Me.btnInsModPagDaElenco.TabIndex = 438
        Me.ToolTip1.SetToolTip(Me.btnInsModPagDaElenco, "Inserisci le rate in base al pagamento selezionato")
        Me.btnInsModPagDaElenco.UseVisualStyleBackColor = False
        '
        'panelScadenze
        '
        Me.panelScadenze.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelScadenze.Controls.Add(Me.Panel9)
        Me.panelScadenze.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelScadenze.Location = New System.Drawing.Point(10, 111)
        Me.panelScadenze.Name = "panelScadenze"
        Me.panelScadenze.Size = New System.Drawing.Size(1081, 297)
        Me.panelScadenze.TabIndex = 492
        Me.panelScadenze.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.dgRatePagamenti)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 17)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1075, 277)
        Me.Panel9.TabIndex = 0
        '
        'dgRatePagamenti
        '
        Me.dgRatePagamenti.AllowUserToAddRows = False
        Me.dgRatePagamenti.AllowUserToDeleteRows = False
        Me.dgRatePagamenti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRatePagamenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgIDPagamento, Me.dgIDDocumento, Me.dgIDModPagamento, Me.dgDataRata, Me.dgDataPagamento, Me.dgImportoRata, Me.dgImportoSaldato, Me.dgImportoResiduo, Me.dgDescrizionePagamento, Me.dgTipoPagamento, Me.dgAcconto, Me.dgSaldato, Me.dgEntrata, Me.dgUscita, Me.dgTipoDocumento, Me.dgDescrizioneDoc, Me.dgNumeroDocumento, Me.dgImportoDocumento, Me.dgIDAnagrafica, Me.dgIDFornitore, Me.dgRagSociale, Me.dgDataFattura, Me.dgAccreditoInConto, Me.dgTipoConto, Me.dgBloccato, Me.dgIDBancaNominativo, Me.dgIDBancaAzienda, Me.dgDescrBancaAzienda, Me.dgDescrbancaNominativo, Me.dgNote, Me.ColDataVersAssegni, Me.ColAssegnoIncassato, Me.colRibaEmessa})
        Me.dgRatePagamenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgRatePagamenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgRatePagamenti.Location = New System.Drawing.Point(0, 0)
        Me.dgRatePagamenti.MultiSelect = False
        Me.dgRatePagamenti.Name = "dgRatePagamenti"
        Me.dgRatePagamenti.ReadOnly = True
        Me.dgRatePagamenti.RowHeadersVisible = False
        Me.dgRatePagamenti.RowHeadersWidth = 4
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgRatePagamenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgRatePagamenti.RowTemplate.Height = 20
        Me.dgRatePagamenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgRatePagamenti.Size = New System.Drawing.Size(1075, 277)
        Me.dgRatePagamenti.TabIndex = 482
        '
        'dgIDPagamento
        '
        Me.dgIDPagamento.HeaderText = "IDPag"
        Me.dgIDPagamento.Name = "dgIDPagamento"
        Me.dgIDPagamento.ReadOnly = True
        Me.dgIDPagamento.Width = 60
        '
        'dgIDDocumento
        '
        Me.dgIDDocumento.HeaderText = "IDDoc"
        Me.dgIDDocumento.Name = "dgIDDocumento"
        Me.dgIDDocumento.ReadOnly = True
        Me.dgIDDocumento.Width = 60
        '
        'dgIDModPagamento
        '
        Me.dgIDModPagamento.HeaderText = "IDModPagamento"
        Me.dgIDModPagamento.Name = "dgIDModPagamento"
        Me.dgIDModPagamento.ReadOnly = True
        Me.dgIDModPagamento.Visible = False
        '
        'dgDataRata
        '
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.dgDataRata.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgDataRata.HeaderText = "Data Scad. Rata"
        Me.dgDataRata.Name = "dgDataRata"
        Me.dgDataRata.ReadOnly = True
        Me.dgDataRata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dgDataRata.Width = 110
        '
        'dgDataPagamento
        '
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.dgDataPagamento.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgDataPagamento.HeaderText = "Data Pagamento"
        Me.dgDataPagamento.Name = "dgDataPagamento"
        Me.dgDataPagamento.ReadOnly = True
        Me.dgDataPagamento.Width = 120
        '
        'dgImportoRata
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.dgImportoRata.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgImportoRata.HeaderText = "Importo Rata"
        Me.dgImportoRata.Name = "dgImportoRata"
        Me.dgImportoRata.ReadOnly = True
        Me.dgImportoRata.Width = 110
        '
        'dgImportoSaldato
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.dgImportoSaldato.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgImportoSaldato.HeaderText = "Importo Saldato"
        Me.dgImportoSaldato.Name = "dgImportoSaldato"
        Me.dgImportoSaldato.ReadOnly = True
        Me.dgImportoSaldato.Width = 120
        '
        'dgImportoResiduo
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.dgImportoResiduo.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgImportoResiduo.HeaderText = "Imp. Rata Residuo"
        Me.dgImportoResiduo.Name = "dgImportoResiduo"
        Me.dgImportoResiduo.ReadOnly = True
        '
        'dgDescrizionePagamento
        '
        Me.dgDescrizionePagamento.HeaderText = "Descrizione Pagamento"
        Me.dgDescrizionePagamento.Name = "dgDescrizionePagamento"
        Me.dgDescrizionePagamento.ReadOnly = True
        Me.dgDescrizionePagamento.Visible = False
        Me.dgDescrizionePagamento.Width = 150
        '
        'dgTipoPagamento
        '
        Me.dgTipoPagamento.HeaderText = "Tipo Pagamento"
        Me.dgTipoPagamento.Name = "dgTipoPagamento"
        Me.dgTipoPagamento.ReadOnly = True
        '
        'dgAcconto
        '
        Me.dgAcconto.HeaderText = "Acconto"
        Me.dgAcconto.Name = "dgAcconto"
        Me.dgAcconto.ReadOnly = True
        Me.dgAcconto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAcconto.Width = 60
        '
        'dgSaldato
        '
        Me.dgSaldato.FalseValue = "False"
        Me.dgSaldato.HeaderText = "Saldato"
        Me.dgSaldato.Name = "dgSaldato"
        Me.dgSaldato.ReadOnly = True
        Me.dgSaldato.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSaldato.TrueValue = "True"
        Me.dgSaldato.Width = 60
        '
        'dgEntrata
        '
        Me.dgEntrata.HeaderText = "Entrata"
        Me.dgEntrata.Name = "dgEntrata"
        Me.dgEntrata.ReadOnly = True
        Me.dgEntrata.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEntrata.Width = 60
        '
        'dgUscita
        '
        Me.dgUscita.HeaderText = "Uscita"
        Me.dgUscita.Name = "dgUscita"
        Me.dgUscita.ReadOnly = True
        Me.dgUscita.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUscita.Width = 60
        '
        'dgTipoDocumento
        '
        Me.dgTipoDocumento.HeaderText = "TipoDocumento"
        Me.dgTipoDocumento.Name = "dgTipoDocumento"
        Me.dgTipoDocumento.ReadOnly = True
        Me.dgTipoDocumento.Visible = False
        '
        'dgDescrizioneDoc
        '
        Me.dgDescrizioneDoc.HeaderText = "DescrizioneDoc"
        Me.dgDescrizioneDoc.Name = "dgDescrizioneDoc"
        Me.dgDescrizioneDoc.ReadOnly = True
        Me.dgDescrizioneDoc.Visible = False
        Me.dgDescrizioneDoc.Width = 150
        '
        'dgNumeroDocumento
        '
        Me.dgNumeroDocumento.HeaderText = "NumeroDocumento"
        Me.dgNumeroDocumento.Name = "dgNumeroDocumento"
        Me.dgNumeroDocumento.ReadOnly = True
        Me.dgNumeroDocumento.Visible = False
        '
        'dgImportoDocumento
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.dgImportoDocumento.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgImportoDocumento.HeaderText = "ImportoDocumento"
        Me.dgImportoDocumento.Name = "dgImportoDocumento"
        Me.dgImportoDocumento.ReadOnly = True
        Me.dgImportoDocumento.Visible = False
        '
        'dgIDAnagrafica
        '
        Me.dgIDAnagrafica.HeaderText = "IDAnagrafica"
        Me.dgIDAnagrafica.Name = "dgIDAnagrafica"
        Me.dgIDAnagrafica.ReadOnly = True
        Me.dgIDAnagrafica.Visible = False
        '
        'dgIDFornitore
        '
        Me.dgIDFornitore.HeaderText = "IDFornitore"
        Me.dgIDFornitore.Name = "dgIDFornitore"
        Me.dgIDFornitore.ReadOnly = True
        Me.dgIDFornitore.Visible = False
        '
        'dgRagSociale
        '
        Me.dgRagSociale.HeaderText = "RagSociale"
        Me.dgRagSociale.Name = "dgRagSociale"
        Me.dgRagSociale.ReadOnly = True
        Me.dgRagSociale.Visible = False
        '
        'dgDataFattura
        '
        Me.dgDataFattura.HeaderText = "DataFattura"
        Me.dgDataFattura.Name = "dgDataFattura"
        Me.dgDataFattura.ReadOnly = True
        Me.dgDataFattura.Visible = False
        '
        'dgAccreditoInConto
        '
        Me.dgAccreditoInConto.HeaderText = "Accredito In Conto"
        Me.dgAccreditoInConto.Name = "dgAccreditoInConto"
        Me.dgAccreditoInConto.ReadOnly = True
        Me.dgAccreditoInConto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAccreditoInConto.Width = 110
        '
        'dgTipoConto
        '
        DataGridViewCellStyle11.NullValue = "0"
        Me.dgTipoConto.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgTipoConto.HeaderText = "TipoConto"
        Me.dgTipoConto.Name = "dgTipoConto"
        Me.dgTipoConto.ReadOnly = True
        '
        'dgBloccato
        '
        Me.dgBloccato.HeaderText = "Bloccato"
        Me.dgBloccato.Name = "dgBloccato"
        Me.dgBloccato.ReadOnly = True
        Me.dgBloccato.Visible = False
        '
        'dgIDBancaNominativo
        '
        Me.dgIDBancaNominativo.HeaderText = "IDBancaNominativo"
        Me.dgIDBancaNominativo.Name = "dgIDBancaNominativo"
        Me.dgIDBancaNominativo.ReadOnly = True
        Me.dgIDBancaNominativo.Visible = False
        '
        'dgIDBancaAzienda
        '
        Me.dgIDBancaAzienda.HeaderText = "IDBancaAzienda"
        Me.dgIDBancaAzienda.Name = "dgIDBancaAzienda"
        Me.dgIDBancaAzienda.ReadOnly = True
        Me.dgIDBancaAzienda.Visible = False
        '
        'dgDescrBancaAzienda
        '
        Me.dgDescrBancaAzienda.HeaderText = "Dati Banca Ns. Azienda"
        Me.dgDescrBancaAzienda.Name = "dgDescrBancaAzienda"
        Me.dgDescrBancaAzienda.ReadOnly = True
        Me.dgDescrBancaAzienda.Width = 200
        '
        'dgDescrbancaNominativo
        '
        Me.dgDescrbancaNominativo.HeaderText = "Dati Banca Cliente"
        Me.dgDescrbancaNominativo.Name = "dgDescrbancaNominativo"
        Me.dgDescrbancaNominativo.ReadOnly = True
        Me.dgDescrbancaNominativo.Width = 200
        '
        'dgNote
        '
        Me.dgNote.HeaderText = "Note"
        Me.dgNote.Name = "dgNote"
        Me.dgNote.ReadOnly = True
        Me.dgNote.Width = 300
        '
        'ColDataVersAssegni
        '
        Me.ColDataVersAssegni.HeaderText = "Data versamento assegni"
        Me.ColDataVersAssegni.Name = "ColDataVersAssegni"
        Me.ColDataVersAssegni.ReadOnly = True
        '
        'ColAssegnoIncassato
        '
        Me.ColAssegnoIncassato.HeaderText = "Assegno Incassato"
        Me.ColAssegnoIncassato.Name = "ColAssegnoIncassato"
        Me.ColAssegnoIncassato.ReadOnly = True
        '
        'colRibaEmessa
        '
        Me.colRibaEmessa.HeaderText = "Riba Emessa"
        Me.colRibaEmessa.Name = "colRibaEmessa"
        Me.colRibaEmessa.ReadOnly = True
        Me.colRibaEmessa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colRibaEmessa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TabPageProvvigioni
        '
        Me.TabPageProvvigioni.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageProvvigioni.Controls.Add(Me.GroupBox9)
        Me.TabPageProvvigioni.Controls.Add(Me.GroupBox7)
        Me.TabPageProvvigioni.Controls.Add(Me.GroupBox6)
        Me.TabPageProvvigioni.Controls.Add(Me.grProvv2)
        Me.TabPageProvvigioni.Controls.Add(Me.GroupBox1)
        Me.TabPageProvvigioni.Controls.Add(Me.grProvv1)
        Me.TabPageProvvigioni.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageProvvigioni.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProvvigioni.Name = "TabPageProvvigioni"
        Me.TabPageProvvigioni.Size = New System.Drawing.Size(1098, 491)
        Me.TabPageProvvigioni.TabIndex = 4
        Me.TabPageProvvigioni.Text = "Provvigioni Agenti"
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.ControlLight
    End Sub

End Class
