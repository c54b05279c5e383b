Partial Class Form_Articoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(388, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Cod.Sostituito"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label55)
        Me.Panel7.Controls.Add(Me.txtUbicazione)
        Me.Panel7.Controls.Add(Me.btnUbicazioni)
        Me.Panel7.Controls.Add(Me.txtIDUbicazioneArt)
        Me.Panel7.Controls.Add(Me.Label61)
        Me.Panel7.Controls.Add(Me.cmbMagAssociato)
        Me.Panel7.Controls.Add(Me.btnMagAssoc)
        Me.Panel7.Controls.Add(Me.lblMagUbicazione)
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(471, 267)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(267, 108)
        Me.Panel7.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(4, 4)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(70, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Ubicazione"
        '
        'txtUbicazione
        '
        Me.txtUbicazione.ReadOnly = True
        Me.txtUbicazione.Location = New System.Drawing.Point(4, 20)
        Me.txtUbicazione.Name = "txtUbicazione"
        Me.txtUbicazione.Size = New System.Drawing.Size(200, 22)
        Me.txtUbicazione.TabIndex = 1
        '
        'btnUbicazioni
        '
        Me.btnUbicazioni.Location = New System.Drawing.Point(210, 14)
        Me.btnUbicazioni.Name = "btnUbicazioni"
        Me.btnUbicazioni.Size = New System.Drawing.Size(30, 30)
        Me.btnUbicazioni.TabIndex = 2
        Me.btnUbicazioni.Text = "..."
        Me.btnUbicazioni.UseVisualStyleBackColor = True
        '
        'txtIDUbicazioneArt
        '
        Me.txtIDUbicazioneArt.Visible = False
        Me.txtIDUbicazioneArt.Location = New System.Drawing.Point(242, 20)
        Me.txtIDUbicazioneArt.Name = "txtIDUbicazioneArt"
        Me.txtIDUbicazioneArt.Size = New System.Drawing.Size(20, 22)
        Me.txtIDUbicazioneArt.TabIndex = 3
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(4, 48)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(120, 13)
        Me.Label61.TabIndex = 4
        Me.Label61.Text = "Magazzino associato"
        '
        'cmbMagAssociato
        '
        Me.cmbMagAssociato.FormattingEnabled = True
        Me.cmbMagAssociato.Location = New System.Drawing.Point(4, 64)
        Me.cmbMagAssociato.Name = "cmbMagAssociato"
        Me.cmbMagAssociato.Size = New System.Drawing.Size(200, 23)
        Me.cmbMagAssociato.TabIndex = 5
        '
        'btnMagAssoc
        '
        Me.btnMagAssoc.Location = New System.Drawing.Point(210, 58)
        Me.btnMagAssoc.Name = "btnMagAssoc"
        Me.btnMagAssoc.Size = New System.Drawing.Size(30, 30)
        Me.btnMagAssoc.TabIndex = 6
        Me.btnMagAssoc.Text = "..."
        Me.btnMagAssoc.UseVisualStyleBackColor = True
        '
        'lblMagUbicazione
        '
        Me.lblMagUbicazione.Location = New System.Drawing.Point(4, 90)
        Me.lblMagUbicazione.Name = "lblMagUbicazione"
        Me.lblMagUbicazione.Size = New System.Drawing.Size(200, 13)
        Me.lblMagUbicazione.TabIndex = 7
        Me.lblMagUbicazione.Text = "non selezionato"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label118)
        Me.Panel6.Controls.Add(Me.txtScForn1)
        Me.Panel6.Controls.Add(Me.Label119)
        Me.Panel6.Controls.Add(Me.txtScForn2)
        Me.Panel6.Controls.Add(Me.Label120)
        Me.Panel6.Controls.Add(Me.txtScForn3)
        Me.Panel6.Controls.Add(Me.Label121)
        Me.Panel6.Controls.Add(Me.txtScForn4)
        Me.Panel6.Controls.Add(Me.Label125)
        Me.Panel6.Controls.Add(Me.txtScForn5)
        Me.Panel6.Controls.Add(Me.Label126)
        Me.Panel6.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel6.Controls.Add(Me.btnDescIVA)
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(5, 267)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(460, 137)
        Me.Panel6.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.txtPrezzoAcquisto)
        Me.Panel5.Controls.Add(Me.lblCosto)
        Me.Panel5.Controls.Add(Me.txtPrzAcquistoIvato)
        Me.Panel5.Location = New System.Drawing.Point(4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(200, 46)
        Me.Panel5.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(4, 2)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Prezzo acquisto"
        '
        'txtPrezzoAcquisto
        '
        Me.txtPrezzoAcquisto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrezzoAcquisto.Location = New System.Drawing.Point(4, 18)
        Me.txtPrezzoAcquisto.Name = "txtPrezzoAcquisto"
        Me.txtPrezzoAcquisto.Size = New System.Drawing.Size(90, 22)
        Me.txtPrezzoAcquisto.TabIndex = 1
        '
        'lblCosto
        '
        Me.lblCosto.AutoSize = True
        Me.lblCosto.Location = New System.Drawing.Point(100, 2)
        Me.lblCosto.Name = "lblCosto"
        Me.lblCosto.Size = New System.Drawing.Size(90, 13)
        Me.lblCosto.TabIndex = 2
        Me.lblCosto.Text = "Prezzo ivato"
        '
        'txtPrzAcquistoIvato
        '
        Me.txtPrzAcquistoIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrzAcquistoIvato.Location = New System.Drawing.Point(100, 18)
        Me.txtPrzAcquistoIvato.Name = "txtPrzAcquistoIvato"
        Me.txtPrzAcquistoIvato.Size = New System.Drawing.Size(90, 22)
        Me.txtPrzAcquistoIvato.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(210, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Sconti fornitore %"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(210, 6)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(40, 13)
        Me.Label118.TabIndex = 2
        Me.Label118.Text = "Sc.1"
        '
        'txtScForn1
        '
        Me.txtScForn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtScForn1.Location = New System.Drawing.Point(210, 22)
        Me.txtScForn1.Name = "txtScForn1"
        Me.txtScForn1.Size = New System.Drawing.Size(45, 22)
        Me.txtScForn1.TabIndex = 3
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(260, 6)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(40, 13)
        Me.Label119.TabIndex = 4
        Me.Label119.Text = "Sc.2"
        '
        'txtScForn2
        '
        Me.txtScForn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtScForn2.Location = New System.Drawing.Point(260, 22)
        Me.txtScForn2.Name = "txtScForn2"
        Me.txtScForn2.Size = New System.Drawing.Size(45, 22)
        Me.txtScForn2.TabIndex = 5
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(310, 6)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(40, 13)
        Me.Label120.TabIndex = 6
        Me.Label120.Text = "Sc.3"
        '
        'txtScForn3
        '
        Me.txtScForn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtScForn3.Location = New System.Drawing.Point(310, 22)
        Me.txtScForn3.Name = "txtScForn3"
        Me.txtScForn3.Size = New System.Drawing.Size(45, 22)
        Me.txtScForn3.TabIndex = 7
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(360, 6)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(40, 13)
        Me.Label121.TabIndex = 8
        Me.Label121.Text = "Sc.4"
        '
        'txtScForn4
        '
        Me.txtScForn4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtScForn4.Location = New System.Drawing.Point(360, 22)
        Me.txtScForn4.Name = "txtScForn4"
        Me.txtScForn4.Size = New System.Drawing.Size(45, 22)
        Me.txtScForn4.TabIndex = 9
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(410, 6)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(40, 13)
        Me.Label125.TabIndex = 10
        Me.Label125.Text = "Sc.5"
        '
        'txtScForn5
        '
        Me.txtScForn5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtScForn5.Location = New System.Drawing.Point(410, 22)
        Me.txtScForn5.Name = "txtScForn5"
        Me.txtScForn5.Size = New System.Drawing.Size(45, 22)
        Me.txtScForn5.TabIndex = 11
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(4, 72)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(70, 13)
        Me.Label126.TabIndex = 12
        Me.Label126.Text = "Codice IVA"
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(4, 88)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(300, 23)
        Me.cmbCodiceIVA.TabIndex = 13
        '
        'btnDescIVA
        '
        Me.btnDescIVA.Location = New System.Drawing.Point(310, 82)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 14
        Me.btnDescIVA.Text = "..."
        Me.btnDescIVA.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.cmbMagazzino)
        Me.Panel2.Controls.Add(Me.btnMagazzino)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.lblDataPrimoCarico)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.lblDataUltimoCarico)
        Me.Panel2.Controls.Add(Me.Label98)
        Me.Panel2.Controls.Add(Me.lblDataUltimoScarico)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.lblQtaCaricataAcquistata_Art)
        Me.Panel2.Controls.Add(Me.Label112)
        Me.Panel2.Controls.Add(Me.lblTotaleCosto_Art)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.lblQtaScaricataVenduta_Art)
        Me.Panel2.Controls.Add(Me.Label110)
        Me.Panel2.Controls.Add(Me.lblTotaleVenduto_Art)
        Me.Panel2.Controls.Add(Me.Label113)
        Me.Panel2.Controls.Add(Me.lblQtaCaricataPerSpostamento_Art)
        Me.Panel2.Controls.Add(Me.Label116)
        Me.Panel2.Controls.Add(Me.lblQtaScaricataPerSpostamento_Art)
        Me.Panel2.Controls.Add(Me.Label114)
        Me.Panel2.Controls.Add(Me.lblQtaCaricataPerRettifica_Art)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.lblQtaScaricataPerRettifica_Art)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.lblTotResoDalCliente)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.lblTotResoAlFornitore)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.lblCostoMedio)
        Me.Panel2.Controls.Add(Me.Label102)
        Me.Panel2.Controls.Add(Me.lblCostoUltimo)
        Me.Panel2.Controls.Add(Me.lblTotVenduto)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(744, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(306, 255)
        Me.Panel2.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Magazzino"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(70, 2)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(200, 23)
        Me.cmbMagazzino.TabIndex = 1
        '
        'btnMagazzino
        '
        Me.btnMagazzino.Location = New System.Drawing.Point(272, 0)
        Me.btnMagazzino.Name = "btnMagazzino"
        Me.btnMagazzino.Size = New System.Drawing.Size(28, 26)
        Me.btnMagazzino.TabIndex = 2
        Me.btnMagazzino.Text = "..."
        Me.btnMagazzino.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(4, 30)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(150, 13)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Data primo carico"
        '
        'lblDataPrimoCarico
        '
        Me.lblDataPrimoCarico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDataPrimoCarico.Location = New System.Drawing.Point(160, 30)
        Me.lblDataPrimoCarico.Name = "lblDataPrimoCarico"
        Me.lblDataPrimoCarico.Size = New System.Drawing.Size(140, 13)
        Me.lblDataPrimoCarico.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(4, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Data ultimo carico"
        '
        'lblDataUltimoCarico
        '
        Me.lblDataUltimoCarico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDataUltimoCarico.Location = New System.Drawing.Point(160, 44)
        Me.lblDataUltimoCarico.Name = "lblDataUltimoCarico"
        Me.lblDataUltimoCarico.Size = New System.Drawing.Size(140, 13)
        Me.lblDataUltimoCarico.TabIndex = 6
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(4, 58)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(150, 13)
        Me.Label98.TabIndex = 7
        Me.Label98.Text = "Data ultimo scarico"
        '
        'lblDataUltimoScarico
        '
        Me.lblDataUltimoScarico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDataUltimoScarico.Location = New System.Drawing.Point(160, 58)
        Me.lblDataUltimoScarico.Name = "lblDataUltimoScarico"
        Me.lblDataUltimoScarico.Size = New System.Drawing.Size(140, 13)
        Me.lblDataUltimoScarico.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(4, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Qtà acquistata"
        '
        'lblQtaCaricataAcquistata_Art
        '
        Me.lblQtaCaricataAcquistata_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblQtaCaricataAcquistata_Art.Location = New System.Drawing.Point(160, 72)
        Me.lblQtaCaricataAcquistata_Art.Name = "lblQtaCaricataAcquistata_Art"
        Me.lblQtaCaricataAcquistata_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblQtaCaricataAcquistata_Art.TabIndex = 10
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(4, 86)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(150, 13)
        Me.Label112.TabIndex = 11
        Me.Label112.Text = "Totale costo"
        '
        'lblTotaleCosto_Art
        '
        Me.lblTotaleCosto_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotaleCosto_Art.Location = New System.Drawing.Point(160, 86)
        Me.lblTotaleCosto_Art.Name = "lblTotaleCosto_Art"
        Me.lblTotaleCosto_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblTotaleCosto_Art.TabIndex = 12
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(4, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 13)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Qtà venduta"
        '
        'lblQtaScaricataVenduta_Art
        '
        Me.lblQtaScaricataVenduta_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblQtaScaricataVenduta_Art.Location = New System.Drawing.Point(160, 100)
        Me.lblQtaScaricataVenduta_Art.Name = "lblQtaScaricataVenduta_Art"
        Me.lblQtaScaricataVenduta_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblQtaScaricataVenduta_Art.TabIndex = 14
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(4, 114)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(150, 13)
        Me.Label110.TabIndex = 15
        Me.Label110.Text = "Totale venduto"
        '
        'lblTotaleVenduto_Art
        '
        Me.lblTotaleVenduto_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotaleVenduto_Art.Location = New System.Drawing.Point(160, 114)
        Me.lblTotaleVenduto_Art.Name = "lblTotaleVenduto_Art"
        Me.lblTotaleVenduto_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblTotaleVenduto_Art.TabIndex = 16
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(4, 128)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(150, 13)
        Me.Label113.TabIndex = 17
        Me.Label113.Text = "Caricata per spostamento"
        '
        'lblQtaCaricataPerSpostamento_Art
        '
        Me.lblQtaCaricataPerSpostamento_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblQtaCaricataPerSpostamento_Art.Location = New System.Drawing.Point(160, 128)
        Me.lblQtaCaricataPerSpostamento_Art.Name = "lblQtaCaricataPerSpostamento_Art"
        Me.lblQtaCaricataPerSpostamento_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblQtaCaricataPerSpostamento_Art.TabIndex = 18
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(4, 142)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(150, 13)
        Me.Label116.TabIndex = 19
        Me.Label116.Text = "Scaricata per spostamento"
        '
        'lblQtaScaricataPerSpostamento_Art
        '
        Me.lblQtaScaricataPerSpostamento_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblQtaScaricataPerSpostamento_Art.Location = New System.Drawing.Point(160, 142)
        Me.lblQtaScaricataPerSpostamento_Art.Name = "lblQtaScaricataPerSpostamento_Art"
        Me.lblQtaScaricataPerSpostamento_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblQtaScaricataPerSpostamento_Art.TabIndex = 20
        '
        'Label114
        '
        Me.Label114.Location = New System.Drawing.Point(4, 156)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(150, 13)
        Me.Label114.TabIndex = 21
        Me.Label114.Text = "Caricata per rettifica"
        '
        'lblQtaCaricataPerRettifica_Art
        '
        Me.lblQtaCaricataPerRettifica_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblQtaCaricataPerRettifica_Art.Location = New System.Drawing.Point(160, 156)
        Me.lblQtaCaricataPerRettifica_Art.Name = "lblQtaCaricataPerRettifica_Art"
        Me.lblQtaCaricataPerRettifica_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblQtaCaricataPerRettifica_Art.TabIndex = 22
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(4, 170)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 13)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Scaricata per rettifica"
        '
        'lblQtaScaricataPerRettifica_Art
        '
        Me.lblQtaScaricataPerRettifica_Art.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblQtaScaricataPerRettifica_Art.Location = New System.Drawing.Point(160, 170)
        Me.lblQtaScaricataPerRettifica_Art.Name = "lblQtaScaricataPerRettifica_Art"
        Me.lblQtaScaricataPerRettifica_Art.Size = New System.Drawing.Size(140, 13)
        Me.lblQtaScaricataPerRettifica_Art.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(4, 184)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 13)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "Reso dal cliente"
        '
        'lblTotResoDalCliente
        '
        Me.lblTotResoDalCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotResoDalCliente.Location = New System.Drawing.Point(160, 184)
        Me.lblTotResoDalCliente.Name = "lblTotResoDalCliente"
        Me.lblTotResoDalCliente.Size = New System.Drawing.Size(140, 13)
        Me.lblTotResoDalCliente.TabIndex = 26
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(4, 198)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Reso al fornitore"
        '
        'lblTotResoAlFornitore
        '
        Me.lblTotResoAlFornitore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotResoAlFornitore.Location = New System.Drawing.Point(160, 198)
        Me.lblTotResoAlFornitore.Name = "lblTotResoAlFornitore"
        Me.lblTotResoAlFornitore.Size = New System.Drawing.Size(140, 13)
        Me.lblTotResoAlFornitore.TabIndex = 28
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(4, 212)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 13)
        Me.Label28.TabIndex = 29
        Me.Label28.Text = "Costo medio"
        '
        'lblCostoMedio
        '
        Me.lblCostoMedio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCostoMedio.Location = New System.Drawing.Point(160, 212)
        Me.lblCostoMedio.Name = "lblCostoMedio"
        Me.lblCostoMedio.Size = New System.Drawing.Size(140, 13)
        Me.lblCostoMedio.TabIndex = 30
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(4, 226)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(150, 13)
        Me.Label102.TabIndex = 31
        Me.Label102.Text = "Ultimo costo"
        '
        'lblCostoUltimo
        '
        Me.lblCostoUltimo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCostoUltimo.Location = New System.Drawing.Point(160, 226)
        Me.lblCostoUltimo.Name = "lblCostoUltimo"
        Me.lblCostoUltimo.Size = New System.Drawing.Size(140, 13)
        Me.lblCostoUltimo.TabIndex = 32
        '
        'lblTotVenduto
        '
        Me.lblTotVenduto.Visible = False
        Me.lblTotVenduto.Location = New System.Drawing.Point(4, 240)
        Me.lblTotVenduto.Name = "lblTotVenduto"
        Me.lblTotVenduto.Size = New System.Drawing.Size(150, 13)
        Me.lblTotVenduto.TabIndex = 33
        '
        'TextBox2
        '
        Me.TextBox2.Visible = False
        Me.TextBox2.Location = New System.Drawing.Point(160, 236)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(40, 22)
        Me.TextBox2.TabIndex = 34
        '
        'TabBarcode
        '
        Me.TabBarcode.Controls.Add(Me.GroupBox10)
        Me.TabBarcode.Controls.Add(Me.GroupBox9)
        Me.TabBarcode.BackColor = System.Drawing.Color.GhostWhite
        Me.TabBarcode.Location = New System.Drawing.Point(4, 40)
        Me.TabBarcode.Name = "TabBarcode"
        Me.TabBarcode.Size = New System.Drawing.Size(1067, 546)
        Me.TabBarcode.TabIndex = 0
        Me.TabBarcode.Text = "BARCODE"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label87)
        Me.GroupBox10.Controls.Add(Me.txtInsBarcode)
        Me.GroupBox10.Controls.Add(Me.lnkGeneraBarcode2)
        Me.GroupBox10.Controls.Add(Me.Label88)
        Me.GroupBox10.Controls.Add(Me.txtInsNumPezziBarcode)
        Me.GroupBox10.Controls.Add(Me.btnAggiungiBarcode)
        Me.GroupBox10.Controls.Add(Me.Panel18)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1050, 90)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.Text = "Nuovo codice a barre"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(10, 22)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(90, 13)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "Codice a barre"
        '
        'txtInsBarcode
        '
        Me.txtInsBarcode.Location = New System.Drawing.Point(10, 40)
        Me.txtInsBarcode.Name = "txtInsBarcode"
        Me.txtInsBarcode.Size = New System.Drawing.Size(200, 22)
        Me.txtInsBarcode.TabIndex = 1
        '
        'lnkGeneraBarcode2
        '
        Me.lnkGeneraBarcode2.AutoSize = True
        Me.lnkGeneraBarcode2.Location = New System.Drawing.Point(216, 44)
        Me.lnkGeneraBarcode2.Name = "lnkGeneraBarcode2"
        Me.lnkGeneraBarcode2.Size = New System.Drawing.Size(50, 13)
        Me.lnkGeneraBarcode2.TabIndex = 2
        Me.lnkGeneraBarcode2.Text = "Genera"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(300, 22)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(60, 13)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "N. pezzi"
        '
        'txtInsNumPezziBarcode
        '
        Me.txtInsNumPezziBarcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInsNumPezziBarcode.Location = New System.Drawing.Point(300, 40)
        Me.txtInsNumPezziBarcode.Name = "txtInsNumPezziBarcode"
        Me.txtInsNumPezziBarcode.Size = New System.Drawing.Size(80, 22)
        Me.txtInsNumPezziBarcode.TabIndex = 4
        '
        'btnAggiungiBarcode
        '
        Me.btnAggiungiBarcode.Location = New System.Drawing.Point(400, 32)
        Me.btnAggiungiBarcode.Name = "btnAggiungiBarcode"
        Me.btnAggiungiBarcode.Size = New System.Drawing.Size(100, 36)
        Me.btnAggiungiBarcode.TabIndex = 5
        Me.btnAggiungiBarcode.Text = "Aggiungi"
        Me.btnAggiungiBarcode.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label86)
        Me.Panel18.Location = New System.Drawing.Point(520, 18)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(520, 64)
        Me.Panel18.TabIndex = 6
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(4, 4)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(510, 56)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Il codice a barre inserito viene associato all'articolo con il numero di pezzi indicato."
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Panel17)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1050, 436)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.Text = "Codici a barre associati"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(300, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Codici a barre dell'articolo"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.dgBarcodeAssociati)
        Me.Panel17.Location = New System.Drawing.Point(10, 40)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1030, 386)
        Me.Panel17.TabIndex = 1
        '
        'dgBarcodeAssociati
        '
        Me.dgBarcodeAssociati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgBarcodeAssociati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDBarcode, Me.IDArticoloBarcode, Me.Barcode, Me.NPezzi, Me.btnEliminaBarcode})
        Me.dgBarcodeAssociati.AllowUserToAddRows = False
        Me.dgBarcodeAssociati.AllowUserToDeleteRows = False
        Me.dgBarcodeAssociati.RowHeadersVisible = False
        Me.dgBarcodeAssociati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgBarcodeAssociati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgBarcodeAssociati.Location = New System.Drawing.Point(0, 0)
        Me.dgBarcodeAssociati.Name = "dgBarcodeAssociati"
        Me.dgBarcodeAssociati.Size = New System.Drawing.Size(1030, 386)
        Me.dgBarcodeAssociati.TabIndex = 0
        '
        'IDBarcode
        '
        Me.IDBarcode.HeaderText = "ID"
        Me.IDBarcode.DataPropertyName = "ID"
        Me.IDBarcode.ReadOnly = True
        Me.IDBarcode.Visible = False
        Me.IDBarcode.Name = "IDBarcode"
        '
        'IDArticoloBarcode
        '
        Me.IDArticoloBarcode.HeaderText = "IDArticolo"
        Me.IDArticoloBarcode.DataPropertyName = "IDArticolo"
        Me.IDArticoloBarcode.ReadOnly = True
        Me.IDArticoloBarcode.Visible = False
        Me.IDArticoloBarcode.Name = "IDArticoloBarcode"
        '
        'Barcode
        '
        Me.Barcode.HeaderText = "Codice a barre"
        Me.Barcode.DataPropertyName = "Barcode"
        Me.Barcode.ReadOnly = True
        Me.Barcode.Width = 300
        Me.Barcode.Name = "Barcode"
        '
        'NPezzi
        '
        Me.NPezzi.HeaderText = "N. pezzi"
        Me.NPezzi.DataPropertyName = "NPezzi"
        Me.NPezzi.ReadOnly = True
        Me.NPezzi.Name = "NPezzi"
        '
        'btnEliminaBarcode
        '
        Me.btnEliminaBarcode.HeaderText = "Elimina"
        Me.btnEliminaBarcode.Text = "Elimina"
        Me.btnEliminaBarcode.UseColumnTextForButtonValue = True
        Me.btnEliminaBarcode.Name = "btnEliminaBarcode"
        '
        'TabCosti
        '
        Me.TabCosti.Controls.Add(Me.Label99)
        Me.TabCosti.Controls.Add(Me.Panel13)
        Me.TabCosti.Controls.Add(Me.dgCostiFornitori)
        Me.TabCosti.Controls.Add(Me.Panel12)
        Me.TabCosti.BackColor = System.Drawing.Color.GhostWhite
        Me.TabCosti.Location = New System.Drawing.Point(4, 40)
        Me.TabCosti.Name = "TabCosti"
        Me.TabCosti.Size = New System.Drawing.Size(1067, 546)
        Me.TabCosti.TabIndex = 1
        Me.TabCosti.Text = "COSTI"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(8, 3)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(200, 13)
        Me.Label99.TabIndex = 0
        Me.Label99.Text = "Costi di acquisto per fornitore"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Controls.Add(Me.opzAdOggi)
        Me.Panel13.Controls.Add(Me.cmbFornitore)
        Me.Panel13.Controls.Add(Me.Label6)
        Me.Panel13.Controls.Add(Me.opzMeseCorrente)
        Me.Panel13.Controls.Add(Me.btnFornitori)
        Me.Panel13.Controls.Add(Me.opzDate)
        Me.Panel13.Controls.Add(Me.txtIDFornitore)
        Me.Panel13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Location = New System.Drawing.Point(8, 20)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1050, 66)
        Me.Panel13.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(401, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Periodo"
        '
        'opzAdOggi
        '
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Location = New System.Drawing.Point(505, 32)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(80, 19)
        Me.opzAdOggi.TabIndex = 1
        Me.opzAdOggi.Text = "Ad oggi"
    End Sub

End Class
