Partial Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_DDTFornitori))
        Dim DataGridViewCellStyle226 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle227 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle228 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle229 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle230 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle231 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle232 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle233 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle234 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle235 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle236 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle237 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle238 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle239 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle240 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle241 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle242 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle243 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle244 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle245 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle246 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle247 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Label48.AutoSize = True
        Label48.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(133, 52)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(101, 13)
        Label48.TabIndex = 514
        Label48.Text = "Aliquota Iva Spesa"
        Label48.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        lmk_AnnullaSpesaAggintiva.AutoSize = True
        lmk_AnnullaSpesaAggintiva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lmk_AnnullaSpesaAggintiva.Location = New System.Drawing.Point(231, 4)
        lmk_AnnullaSpesaAggintiva.Name = "lmk_AnnullaSpesaAggintiva"
        lmk_AnnullaSpesaAggintiva.Size = New System.Drawing.Size(47, 13)
        lmk_AnnullaSpesaAggintiva.TabIndex = 586
        lmk_AnnullaSpesaAggintiva.TabStop = True
        lmk_AnnullaSpesaAggintiva.Text = "Annulla"
        Label63.AutoSize = True
        Label63.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.Location = New System.Drawing.Point(3, 52)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(123, 13)
        Label63.TabIndex = 512
        Label63.Text = "Importo Spese Iva escl."
        Label63.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        TabControl1.Controls.Add(Me.TabDettagliDocumento)
        TabControl1.Controls.Add(Me.TabIndirizzi)
        TabControl1.Controls.Add(Me.TabPageSpedizioni)
        TabControl1.Controls.Add(Me.TabPageScadenzePag)
        TabControl1.Controls.Add(Me.TabPageDocInclusi)
        TabControl1.Controls.Add(Me.TabAllegati)
        TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabControl1.Location = New System.Drawing.Point(0, 51)
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New System.Drawing.Size(1106, 486)
        TabControl1.TabIndex = 697
        '
        'TabIndirizzi
        '
        Me.TabIndirizzi.Controls.Add(Me.Panel1)
        Me.TabIndirizzi.Location = New System.Drawing.Point(4, 22)
        Me.TabIndirizzi.Name = "TabIndirizzi"
        Me.TabIndirizzi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIndirizzi.Size = New System.Drawing.Size(1098, 460)
        Me.TabIndirizzi.TabIndex = 6
        Me.TabIndirizzi.Text = "Indirizzi"
        Me.TabIndirizzi.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.pan_AggiornaDatiAnagrafici)
        Me.Panel1.Controls.Add(Me.lnkApriSkFornitore)
        Me.Panel1.Controls.Add(Me.lblTipologiaNominativo)
        Me.Panel1.Controls.Add(Me.txtIDTipologiaSoggetto)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.txtTipoContatto)
        Me.Panel1.Controls.Add(Me.btnNazioneD)
        Me.Panel1.Controls.Add(Me.cmbNazione_D)
        Me.Panel1.Controls.Add(Me.txtCittà_D)
        Me.Panel1.Controls.Add(Me.btnComuneD1)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.LinkRicavaCF)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.txtCF_D)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.txtPIVA_D)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.txtProvincia_D)
        Me.Panel1.Controls.Add(Me.txtCap_D)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.txtIndirizzo_D)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.txtRagSoc_D)
        Me.Panel1.Controls.Add(Me.lbl_IIntestazioneSKIndirizzi)
        Me.Panel1.Location = New System.Drawing.Point(13, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1073, 445)
        Me.Panel1.TabIndex = 1
        '
        'pan_AggiornaDatiAnagrafici
        '
        Me.pan_AggiornaDatiAnagrafici.BackColor = System.Drawing.SystemColors.Info
        Me.pan_AggiornaDatiAnagrafici.Controls.Add(Me.Label18)
        Me.pan_AggiornaDatiAnagrafici.Controls.Add(Me.lnk_AggiornaDatiAnagrafica)
        Me.pan_AggiornaDatiAnagrafici.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_AggiornaDatiAnagrafici.Location = New System.Drawing.Point(8, 365)
        Me.pan_AggiornaDatiAnagrafici.Name = "pan_AggiornaDatiAnagrafici"
        Me.pan_AggiornaDatiAnagrafici.Size = New System.Drawing.Size(231, 60)
        Me.pan_AggiornaDatiAnagrafici.TabIndex = 716
        Me.pan_AggiornaDatiAnagrafici.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(12, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(206, 34)
        Me.Label18.TabIndex = 707
        Me.Label18.Text = "I dati Anagrafici del Destinatario " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sono stati modificati."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lnk_AggiornaDatiAnagrafica
        '
        Me.lnk_AggiornaDatiAnagrafica.AutoSize = True
        Me.lnk_AggiornaDatiAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_AggiornaDatiAnagrafica.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lnk_AggiornaDatiAnagrafica.LinkColor = System.Drawing.Color.Blue
        Me.lnk_AggiornaDatiAnagrafica.Location = New System.Drawing.Point(37, 40)
        Me.lnk_AggiornaDatiAnagrafica.Name = "lnk_AggiornaDatiAnagrafica"
        Me.lnk_AggiornaDatiAnagrafica.Size = New System.Drawing.Size(156, 17)
        Me.lnk_AggiornaDatiAnagrafica.TabIndex = 706
        Me.lnk_AggiornaDatiAnagrafica.TabStop = True
        Me.lnk_AggiornaDatiAnagrafica.Text = "Aggiorna Dati Anagrafici"
        '
        'lnkApriSkFornitore
        '
        Me.lnkApriSkFornitore.AutoSize = True
        Me.lnkApriSkFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkApriSkFornitore.Location = New System.Drawing.Point(348, 10)
        Me.lnkApriSkFornitore.Name = "lnkApriSkFornitore"
        Me.lnkApriSkFornitore.Size = New System.Drawing.Size(119, 13)
        Me.lnkApriSkFornitore.TabIndex = 715
        Me.lnkApriSkFornitore.TabStop = True
        Me.lnkApriSkFornitore.Text = "Apri Scheda Fornitore"
        '
        'lblTipologiaNominativo
        '
        Me.lblTipologiaNominativo.AutoSize = True
        Me.lblTipologiaNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipologiaNominativo.Location = New System.Drawing.Point(339, 369)
        Me.lblTipologiaNominativo.Name = "lblTipologiaNominativo"
        Me.lblTipologiaNominativo.Size = New System.Drawing.Size(66, 13)
        Me.lblTipologiaNominativo.TabIndex = 714
        Me.lblTipologiaNominativo.Text = "IDTipologia"
        Me.lblTipologiaNominativo.Visible = False
        '
        'txtIDTipologiaSoggetto
        '
        Me.txtIDTipologiaSoggetto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDTipologiaSoggetto.Location = New System.Drawing.Point(412, 365)
        Me.txtIDTipologiaSoggetto.Name = "txtIDTipologiaSoggetto"
        Me.txtIDTipologiaSoggetto.Size = New System.Drawing.Size(53, 22)
        Me.txtIDTipologiaSoggetto.TabIndex = 713
        Me.txtIDTipologiaSoggetto.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(331, 326)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 13)
        Me.Label26.TabIndex = 712
        Me.Label26.Text = "TipoContatto"
        Me.Label26.Visible = False
        '
        'txtTipoContatto
        '
        Me.txtTipoContatto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoContatto.Location = New System.Drawing.Point(411, 322)
        Me.txtTipoContatto.Name = "txtTipoContatto"
        Me.txtTipoContatto.Size = New System.Drawing.Size(53, 22)
        Me.txtTipoContatto.TabIndex = 698
        Me.txtTipoContatto.Visible = False
        '
        'btnNazioneD
        '
        Me.btnNazioneD.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNazioneD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNazioneD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNazioneD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNazioneD.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNazioneD.Image = My.Resources.Resources.w10_search_25px
        Me.btnNazioneD.Location = New System.Drawing.Point(438, 220)
        Me.btnNazioneD.Name = "btnNazioneD"
        Me.btnNazioneD.Size = New System.Drawing.Size(30, 30)
        Me.btnNazioneD.TabIndex = 711
        Me.btnNazioneD.TabStop = False
        Me.btnNazioneD.UseVisualStyleBackColor = False
        '
        'cmbNazione_D
        '
        Me.cmbNazione_D.AcceptsReturn = True
        Me.cmbNazione_D.AcceptsTab = True
        Me.cmbNazione_D.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNazione_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNazione_D.Location = New System.Drawing.Point(8, 224)
        Me.cmbNazione_D.Name = "cmbNazione_D"
        Me.cmbNazione_D.Size = New System.Drawing.Size(428, 22)
        Me.cmbNazione_D.TabIndex = 710
        '
        'txtCittà_D
        '
        Me.txtCittà_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCittà_D.Location = New System.Drawing.Point(8, 166)
        Me.txtCittà_D.Name = "txtCittà_D"
        Me.txtCittà_D.Size = New System.Drawing.Size(267, 22)
        Me.txtCittà_D.TabIndex = 693
        '
        'btnComuneD1
        '
        Me.btnComuneD1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnComuneD1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnComuneD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnComuneD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComuneD1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComuneD1.Image = My.Resources.Resources.w10_search_25px
        Me.btnComuneD1.Location = New System.Drawing.Point(276, 161)
        Me.btnComuneD1.Name = "btnComuneD1"
        Me.btnComuneD1.Size = New System.Drawing.Size(30, 30)
        Me.btnComuneD1.TabIndex = 709
        Me.btnComuneD1.TabStop = False
        Me.btnComuneD1.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(15, 144)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(152, 13)
        Me.Label55.TabIndex = 708
        Me.Label55.Text = "Città / Comune di Residenza"
        '
        'LinkRicavaCF
        '
        Me.LinkRicavaCF.AutoSize = True
        Me.LinkRicavaCF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkRicavaCF.Location = New System.Drawing.Point(383, 261)
        Me.LinkRicavaCF.Name = "LinkRicavaCF"
        Me.LinkRicavaCF.Size = New System.Drawing.Size(61, 13)
        Me.LinkRicavaCF.TabIndex = 707
        Me.LinkRicavaCF.TabStop = True
        Me.LinkRicavaCF.Text = "Ricava C.F."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(261, 263)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(79, 13)
        Me.Label58.TabIndex = 706
        Me.Label58.Text = "Codice Fiscale"
        '
        'txtCF_D
        '
        Me.txtCF_D.AcceptsReturn = True
        Me.txtCF_D.AcceptsTab = True
        Me.txtCF_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCF_D.Location = New System.Drawing.Point(260, 279)
        Me.txtCF_D.Name = "txtCF_D"
        Me.txtCF_D.Size = New System.Drawing.Size(204, 22)
        Me.txtCF_D.TabIndex = 697
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(15, 263)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(59, 13)
        Me.Label57.TabIndex = 705
        Me.Label57.Text = "Partita IVA"
        '
        'txtPIVA_D
        '
        Me.txtPIVA_D.AcceptsReturn = True
        Me.txtPIVA_D.AcceptsTab = True
        Me.txtPIVA_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPIVA_D.Location = New System.Drawing.Point(8, 279)
        Me.txtPIVA_D.Name = "txtPIVA_D"
        Me.txtPIVA_D.Size = New System.Drawing.Size(207, 22)
        Me.txtPIVA_D.TabIndex = 696
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(15, 205)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(86, 13)
        Me.Label56.TabIndex = 704
        Me.Label56.Text = "Nazione / Stato"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(403, 147)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(27, 13)
        Me.Label53.TabIndex = 703
        Me.Label53.Text = "CAP"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(318, 147)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 13)
        Me.Label54.TabIndex = 702
        Me.Label54.Text = "Provincia"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtProvincia_D
        '
        Me.txtProvincia_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia_D.Location = New System.Drawing.Point(316, 164)
        Me.txtProvincia_D.Name = "txtProvincia_D"
        Me.txtProvincia_D.Size = New System.Drawing.Size(69, 22)
        Me.txtProvincia_D.TabIndex = 694
        '
        'txtCap_D
        '
        Me.txtCap_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCap_D.Location = New System.Drawing.Point(400, 164)
        Me.txtCap_D.Name = "txtCap_D"
        Me.txtCap_D.Size = New System.Drawing.Size(69, 22)
        Me.txtCap_D.TabIndex = 695
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label52.Location = New System.Drawing.Point(15, 92)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 15)
        Me.Label52.TabIndex = 701
        Me.Label52.Text = "Indirizzo"
        '
        'txtIndirizzo_D
        '
        Me.txtIndirizzo_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzo_D.Location = New System.Drawing.Point(8, 111)
        Me.txtIndirizzo_D.MaxLength = 100
        Me.txtIndirizzo_D.Name = "txtIndirizzo_D"
        Me.txtIndirizzo_D.Size = New System.Drawing.Size(461, 22)
        Me.txtIndirizzo_D.TabIndex = 692
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(15, 43)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(91, 13)
        Me.Label51.TabIndex = 700
        Me.Label51.Text = "Denominazione "
        '
        'txtRagSoc_D
        '
        Me.txtRagSoc_D.AcceptsReturn = True
        Me.txtRagSoc_D.AcceptsTab = True
        Me.txtRagSoc_D.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSoc_D.Location = New System.Drawing.Point(8, 59)
        Me.txtRagSoc_D.Name = "txtRagSoc_D"
        Me.txtRagSoc_D.Size = New System.Drawing.Size(461, 22)
        Me.txtRagSoc_D.TabIndex = 691
        '
        'lbl_IIntestazioneSKIndirizzi
        '
        Me.lbl_IIntestazioneSKIndirizzi.AutoSize = True
        Me.lbl_IIntestazioneSKIndirizzi.BackColor = System.Drawing.Color.Transparent
        Me.lbl_IIntestazioneSKIndirizzi.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_IIntestazioneSKIndirizzi.Location = New System.Drawing.Point(13, 7)
        Me.lbl_IIntestazioneSKIndirizzi.Name = "lbl_IIntestazioneSKIndirizzi"
        Me.lbl_IIntestazioneSKIndirizzi.Size = New System.Drawing.Size(92, 17)
        Me.lbl_IIntestazioneSKIndirizzi.TabIndex = 699
        Me.lbl_IIntestazioneSKIndirizzi.Text = "Dati Fornitore"
        Me.lbl_IIntestazioneSKIndirizzi.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TabAllegati
        '
        Me.TabAllegati.BackColor = System.Drawing.Color.GhostWhite
        Me.TabAllegati.Controls.Add(Me.Panel2)
        Me.TabAllegati.Controls.Add(Me.GroupBox1)
        Me.TabAllegati.Location = New System.Drawing.Point(4, 22)
        Me.TabAllegati.Name = "TabAllegati"
        Me.TabAllegati.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAllegati.Size = New System.Drawing.Size(1098, 460)
        Me.TabAllegati.TabIndex = 7
        Me.TabAllegati.Text = "Allegati"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.btnInsAllegato)
        Me.Panel2.Controls.Add(Me.btnDelAllegato)
        Me.Panel2.Controls.Add(Me.lnk_ApriCartellaPredef)
        Me.Panel2.Controls.Add(Me.lnk_visPathPredefinito)
        Me.Panel2.Controls.Add(Me.btnApriAllegato)
        Me.Panel2.Controls.Add(Me.btnVIsPercorso)
        Me.Panel2.Controls.Add(Me.btnAcquisisci)
        Me.Panel2.Location = New System.Drawing.Point(14, 408)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1077, 47)
        Me.Panel2.TabIndex = 725
        '
        'btnInsAllegato
        '
        Me.btnInsAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInsAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnInsAllegato.Image = My.Resources.Resources.w10import_32px
        Me.btnInsAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsAllegato.Location = New System.Drawing.Point(10, 5)
        Me.btnInsAllegato.Name = "btnInsAllegato"
        Me.btnInsAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnInsAllegato.TabIndex = 24
        Me.btnInsAllegato.Text = "     Importa"
        Me.btnInsAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsAllegato.UseVisualStyleBackColor = False
        '
        'btnDelAllegato
        '
        Me.btnDelAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnDelAllegato.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnDelAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelAllegato.Location = New System.Drawing.Point(133, 5)
        Me.btnDelAllegato.Name = "btnDelAllegato"
        Me.btnDelAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnDelAllegato.TabIndex = 25
        Me.btnDelAllegato.Text = "    Elimina"
        Me.btnDelAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelAllegato.UseVisualStyleBackColor = False
        '
        'lnk_ApriCartellaPredef
        '
        Me.lnk_ApriCartellaPredef.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnk_ApriCartellaPredef.AutoSize = True
        Me.lnk_ApriCartellaPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_ApriCartellaPredef.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_ApriCartellaPredef.Location = New System.Drawing.Point(958, 15)
        Me.lnk_ApriCartellaPredef.Name = "lnk_ApriCartellaPredef"
        Me.lnk_ApriCartellaPredef.Size = New System.Drawing.Size(80, 17)
        Me.lnk_ApriCartellaPredef.TabIndex = 722
        Me.lnk_ApriCartellaPredef.TabStop = True
        Me.lnk_ApriCartellaPredef.Text = "Apri Cartella"
        '
        'lnk_visPathPredefinito
        '
        Me.lnk_visPathPredefinito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnk_visPathPredefinito.AutoSize = True
        Me.lnk_visPathPredefinito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_visPathPredefinito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_visPathPredefinito.Location = New System.Drawing.Point(749, 15)
        Me.lnk_visPathPredefinito.Name = "lnk_visPathPredefinito"
        Me.lnk_visPathPredefinito.Size = New System.Drawing.Size(194, 17)
        Me.lnk_visPathPredefinito.TabIndex = 721
        Me.lnk_visPathPredefinito.TabStop = True
        Me.lnk_visPathPredefinito.Text = "Visualizza \ Modifica percorso..."
        '
        'btnAcquisisci
        '
        Me.btnAcquisisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAcquisisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAcquisisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAcquisisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcquisisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAcquisisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcquisisci.ForeColor = System.Drawing.Color.Black
        Me.btnAcquisisci.Image = My.Resources.Resources.w10_scanner_32px
        Me.btnAcquisisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAcquisisci.Location = New System.Drawing.Point(502, 5)
        Me.btnAcquisisci.Name = "btnAcquisisci"
        Me.btnAcquisisci.Size = New System.Drawing.Size(110, 36)
        Me.btnAcquisisci.TabIndex = 706
        Me.btnAcquisisci.Text = "Acquisisci"
        Me.btnAcquisisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAcquisisci.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.SplitContainer2)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1077, 391)
        Me.GroupBox1.TabIndex = 724
        Me.GroupBox1.TabStop = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Location = New System.Drawing.Point(10, 10)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgFileAllegati)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1056, 375)
        Me.SplitContainer2.SplitterDistance = 665
        Me.SplitContainer2.TabIndex = 719
        '
        'dgFileAllegati
        '
        Me.dgFileAllegati.AllowUserToAddRows = False
        Me.dgFileAllegati.AllowUserToDeleteRows = False
        Me.dgFileAllegati.BackgroundColor = System.Drawing.Color.White
        Me.dgFileAllegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileAllegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDallegato, Me.col_Percorso, Me.col_NomeFile, Me.col_NomeTabella, Me.col_IDTabella, Me.col_ExpInFattPA})
        Me.dgFileAllegati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgFileAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFileAllegati.Location = New System.Drawing.Point(0, 0)
        Me.dgFileAllegati.Name = "dgFileAllegati"
        Me.dgFileAllegati.ReadOnly = True
        DataGridViewCellStyle226.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle226.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle226.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle226.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle226.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle226.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle226.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFileAllegati.RowHeadersDefaultCellStyle = DataGridViewCellStyle226
        Me.dgFileAllegati.RowHeadersVisible = False
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgFileAllegati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFileAllegati.Size = New System.Drawing.Size(661, 371)
        Me.dgFileAllegati.TabIndex = 1
        '
        'col_IDallegato
        '
        Me.col_IDallegato.HeaderText = "ID"
        Me.col_IDallegato.Name = "col_IDallegato"
        Me.col_IDallegato.ReadOnly = True
        Me.col_IDallegato.Visible = False
        Me.col_IDallegato.Width = 50
        '
        'col_Percorso
        '
        Me.col_Percorso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Percorso.HeaderText = "Percorso Cartella del File"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.ReadOnly = True
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "Nome File"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.ReadOnly = True
        Me.col_NomeFile.Width = 170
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
        DataGridViewCellStyle227.NullValue = "0"
        Me.col_IDTabella.DefaultCellStyle = DataGridViewCellStyle227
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
        Me.col_ExpInFattPA.Width = 75
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(383, 371)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(383, 371)
        Me.WebBrowser1.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuStampaEtichette
        '
        Me.ContextMenuStampaEtichette.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuStampaEtichette.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStampA4, Me.MnuStampPerEtichette})
        Me.ContextMenuStampaEtichette.Name = "ContextMenuAnteprima"
        Me.ContextMenuStampaEtichette.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStampaEtichette.Size = New System.Drawing.Size(201, 48)
        '
        'MnuStampA4
        '
        Me.MnuStampA4.Name = "MnuStampA4"
        Me.MnuStampA4.Size = New System.Drawing.Size(200, 22)
        Me.MnuStampA4.Text = "Stampante A4"
        '
        'MnuStampPerEtichette
        '
        Me.MnuStampPerEtichette.Name = "MnuStampPerEtichette"
        Me.MnuStampPerEtichette.Size = New System.Drawing.Size(200, 22)
        Me.MnuStampPerEtichette.Text = "Stampante per etichette"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuAnteprima"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(201, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItem1.Text = "Stampante A4"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItem2.Text = "Stampante per etichette"
        '
        'Twain32
        '
        Me.Twain32.AppProductName = "Saraff.Twain.NET"
        Me.Twain32.Country = Saraff.Twain.TwCountry.Italy
        Me.Twain32.IsTwain2Enable = True
        Me.Twain32.Language = Saraff.Twain.TwLanguage.ITALIAN_SWISS
        Me.Twain32.Parent = Nothing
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
        Me.MnuImpostaColonne.Image = My.Resources.Resources.img_addColonne20x20
        Me.MnuImpostaColonne.Name = "MnuImpostaColonne"
        Me.MnuImpostaColonne.Size = New System.Drawing.Size(242, 22)
        Me.MnuImpostaColonne.Text = "Nascondi / Visualizza Colonne"
        '
        'MnuElimina
        '
        Me.MnuElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.MnuElimina.Name = "MnuElimina"
        Me.MnuElimina.Size = New System.Drawing.Size(242, 22)
        Me.MnuElimina.Text = "Elimina"
        '
        'MnuGiascenzaPerMagazzino
        '
        Me.MnuGiascenzaPerMagazzino.Image = My.Resources.Resources.img_giacenza20x20
        Me.MnuGiascenzaPerMagazzino.Name = "MnuGiascenzaPerMagazzino"
        Me.MnuGiascenzaPerMagazzino.Size = New System.Drawing.Size(242, 22)
        Me.MnuGiascenzaPerMagazzino.Text = "GIacenza per magazzino"
        '
        'MnuGiacenzaVarianti
        '
        Me.MnuGiacenzaVarianti.Image = My.Resources.Resources.img_giacenza20x20
        Me.MnuGiacenzaVarianti.Name = "MnuGiacenzaVarianti"
        Me.MnuGiacenzaVarianti.Size = New System.Drawing.Size(242, 22)
        Me.MnuGiacenzaVarianti.Text = "Giacenza Varianti (Taglie/Colori)"
        '
        'MnuApriArticolo
        '
        Me.MnuApriArticolo.Image = My.Resources.Resources.edita_InRiga
        Me.MnuApriArticolo.Name = "MnuApriArticolo"
        Me.MnuApriArticolo.Size = New System.Drawing.Size(242, 22)
        Me.MnuApriArticolo.Text = "Visualizza / Modifica Articolo"
        '
        'MnuSpostaRigaSu
        '
        Me.MnuSpostaRigaSu.Image = My.Resources.Resources.go_up_20x20
        Me.MnuSpostaRigaSu.Name = "MnuSpostaRigaSu"
        Me.MnuSpostaRigaSu.Size = New System.Drawing.Size(242, 22)
        Me.MnuSpostaRigaSu.Text = "Sposta Su"
        '
        'MnuSpostaRigaGiù
        '
        Me.MnuSpostaRigaGiù.Image = My.Resources.Resources.go_down_20x20
        Me.MnuSpostaRigaGiù.Name = "MnuSpostaRigaGiù"
        Me.MnuSpostaRigaGiù.Size = New System.Drawing.Size(242, 22)
        Me.MnuSpostaRigaGiù.Text = "Sposta Giù"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle228.NullValue = "0"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle228
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDFattura"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Num. Doc."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod. Art."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 260
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 40
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle229.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle229.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle229
        Me.DataGridViewTextBoxColumn8.HeaderText = "Q.tà"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle230.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle230.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle230
        Me.DataGridViewTextBoxColumn9.HeaderText = "Prz. Unit. iva escl.(campo nascosto)"
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 40
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle231.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle231
        Me.DataGridViewTextBoxColumn10.HeaderText = "Prz. iva escl"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle232.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle232.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle232
        Me.DataGridViewTextBoxColumn11.HeaderText = "Prz. iva incl"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle233.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle233.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle233
        Me.DataGridViewTextBoxColumn12.HeaderText = "Sc.1"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 40
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle234.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle234.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle234
        Me.DataGridViewTextBoxColumn13.HeaderText = "Sc.2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 40
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle235.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle235.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle235
        Me.DataGridViewTextBoxColumn14.HeaderText = "Sc.3"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 40
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle236.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle236.NullValue = "0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle236
        Me.DataGridViewTextBoxColumn15.HeaderText = "Sc.4"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 40
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle237.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle237.NullValue = "0"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle237
        Me.DataGridViewTextBoxColumn16.HeaderText = "Sc.5"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 40
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle238.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle238.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle238
        Me.DataGridViewTextBoxColumn17.HeaderText = "Prz. Unit. Sc."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle239.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle239.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle239
        Me.DataGridViewTextBoxColumn18.HeaderText = "Prz. Unit. Sc. Ivato "
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle240.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle240.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle240
        Me.DataGridViewTextBoxColumn19.HeaderText = "IDCentroDiCosto"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle241.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle241.NullValue = "0"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle241
        Me.DataGridViewTextBoxColumn20.HeaderText = "Tot. Imponibile"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle242.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle242.NullValue = "0"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle242
        Me.DataGridViewTextBoxColumn21.HeaderText = "Tot. Imposta"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle243.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle243.NullValue = "0"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle243
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDarticolo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle244.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle244.NullValue = "0"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle244
        Me.DataGridViewTextBoxColumn23.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "IDCategorie"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle245.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle245.NullValue = "0"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle245
        Me.DataGridViewTextBoxColumn26.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle246.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle246.NullValue = "0"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle246
        Me.DataGridViewTextBoxColumn27.HeaderText = "Importo ivato"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle247.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle247.Format = "N0"
        DataGridViewCellStyle247.NullValue = "0"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle247
        Me.DataGridViewTextBoxColumn28.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.Visible = False

    End Sub

End Class
