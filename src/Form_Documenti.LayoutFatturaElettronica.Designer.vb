Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'TabFatturaElettronica
        '
        Me.TabFatturaElettronica.Controls.Add(Me.GroupBox16)
        Me.TabFatturaElettronica.Controls.Add(Me.GroupBox15)
        Me.TabFatturaElettronica.Controls.Add(Me.GroupBox2)
        Me.TabFatturaElettronica.Controls.Add(Me.grp_datiRitenuta)
        Me.TabFatturaElettronica.Controls.Add(Me.grp_datiBollo)
        Me.TabFatturaElettronica.Controls.Add(Me.GroupBox14)
        Me.TabFatturaElettronica.Controls.Add(Me.GroupBox13)
        Me.TabFatturaElettronica.Controls.Add(Me.Label129)
        Me.TabFatturaElettronica.Controls.Add(Me.txtCodificaTipoDoc_FattPA)
        Me.TabFatturaElettronica.Controls.Add(Me.btnConfigParametri)
        Me.TabFatturaElettronica.Controls.Add(Me.txtDescrizioneDoc_FattPA)
        Me.TabFatturaElettronica.Controls.Add(Me.btnTipoDocFattPA)
        Me.TabFatturaElettronica.Controls.Add(Me.Label125)
        Me.TabFatturaElettronica.Controls.Add(Me.Label124)
        Me.TabFatturaElettronica.Controls.Add(Me.txtIDFattPA)
        Me.TabFatturaElettronica.Controls.Add(Me.Label88)
        Me.TabFatturaElettronica.Controls.Add(Me.dgDocInclusiFattPA)
        Me.TabFatturaElettronica.Controls.Add(Me.Label123)
        Me.TabFatturaElettronica.Controls.Add(Me.cmbFormatoTrasmissione)
        Me.TabFatturaElettronica.Controls.Add(Me.txtCausaleDocumento)
        Me.TabFatturaElettronica.Controls.Add(Me.Label105)
        Me.TabFatturaElettronica.Controls.Add(Me.btnCausaliDoc)
        Me.TabFatturaElettronica.Controls.Add(Me.lnkCausaleDoc)
        Me.TabFatturaElettronica.UseVisualStyleBackColor = True
        Me.TabFatturaElettronica.Location = New System.Drawing.Point(4, 22)
        Me.TabFatturaElettronica.Name = "TabFatturaElettronica"
        Me.TabFatturaElettronica.Size = New System.Drawing.Size(1098, 491)
        Me.TabFatturaElettronica.TabIndex = 1
        Me.TabFatturaElettronica.Text = "Fattura Elettronica"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.cmbEsigibilitàIVA)
        Me.GroupBox16.Controls.Add(Me.Label104)
        Me.GroupBox16.Controls.Add(Me.Label106)
        Me.GroupBox16.Controls.Add(Me.btnAssociaNatura)
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Location = New System.Drawing.Point(556, 446)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(536, 42)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.Text = "IVA"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(8, 19)
        Me.Label104.Name = "Label104"
        Me.Label104.TabIndex = 3
        Me.Label104.Text = "Esigibilità IVA"
        '
        'cmbEsigibilitàIVA
        '
        Me.cmbEsigibilitàIVA.Items.AddRange(New Object() {"", "I", "D", "S"})
        Me.cmbEsigibilitàIVA.Location = New System.Drawing.Point(108, 16)
        Me.cmbEsigibilitàIVA.Name = "cmbEsigibilitàIVA"
        Me.cmbEsigibilitàIVA.Size = New System.Drawing.Size(60, 21)
        Me.cmbEsigibilitàIVA.TabIndex = 4
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(180, 19)
        Me.Label106.Name = "Label106"
        Me.Label106.TabIndex = 5
        Me.Label106.Text = "Natura per aliquota zero"
        '
        'btnAssociaNatura
        '
        Me.btnAssociaNatura.UseVisualStyleBackColor = True
        Me.btnAssociaNatura.Location = New System.Drawing.Point(330, 14)
        Me.btnAssociaNatura.Name = "btnAssociaNatura"
        Me.btnAssociaNatura.Size = New System.Drawing.Size(110, 23)
        Me.btnAssociaNatura.TabIndex = 6
        Me.btnAssociaNatura.Text = "Associa natura"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.chkRitenutaCassa)
        Me.GroupBox15.Controls.Add(Me.txtRitenutaCassa)
        Me.GroupBox15.Controls.Add(Me.Label112)
        Me.GroupBox15.Controls.Add(Me.Label113)
        Me.GroupBox15.Controls.Add(Me.btnTipoCassa)
        Me.GroupBox15.Controls.Add(Me.Label114)
        Me.GroupBox15.Controls.Add(Me.txtRifAmmininstraz)
        Me.GroupBox15.Controls.Add(Me.Label116)
        Me.GroupBox15.Controls.Add(Me.txtAliqContribCassa)
        Me.GroupBox15.Controls.Add(Me.Label117)
        Me.GroupBox15.Controls.Add(Me.txtImponibileCassa)
        Me.GroupBox15.Controls.Add(Me.Label118)
        Me.GroupBox15.Controls.Add(Me.txtImportoCOntrCassa)
        Me.GroupBox15.Controls.Add(Me.Label119)
        Me.GroupBox15.Controls.Add(Me.txtAliqCassaAppart)
        Me.GroupBox15.Controls.Add(Me.Label120)
        Me.GroupBox15.Controls.Add(Me.txtTipoCassa)
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Location = New System.Drawing.Point(556, 340)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(536, 104)
        Me.GroupBox15.TabIndex = 7
        Me.GroupBox15.Text = "Cassa previdenziale"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(8, 23)
        Me.Label120.Name = "Label120"
        Me.Label120.TabIndex = 8
        Me.Label120.Text = "Tipo cassa"
        '
        'txtTipoCassa
        '
        Me.txtTipoCassa.Location = New System.Drawing.Point(108, 20)
        Me.txtTipoCassa.Name = "txtTipoCassa"
        Me.txtTipoCassa.Size = New System.Drawing.Size(110, 20)
        Me.txtTipoCassa.TabIndex = 9
        '
        'btnTipoCassa
        '
        Me.btnTipoCassa.UseVisualStyleBackColor = True
        Me.btnTipoCassa.Location = New System.Drawing.Point(273, 19)
        Me.btnTipoCassa.Name = "btnTipoCassa"
        Me.btnTipoCassa.Size = New System.Drawing.Size(30, 23)
        Me.btnTipoCassa.TabIndex = 10
        Me.btnTipoCassa.Text = "..."
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(8, 49)
        Me.Label119.Name = "Label119"
        Me.Label119.TabIndex = 11
        Me.Label119.Text = "Aliquota cassa %"
        '
        'txtAliqCassaAppart
        '
        Me.txtAliqCassaAppart.Location = New System.Drawing.Point(108, 46)
        Me.txtAliqCassaAppart.Name = "txtAliqCassaAppart"
        Me.txtAliqCassaAppart.Size = New System.Drawing.Size(80, 20)
        Me.txtAliqCassaAppart.TabIndex = 12
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(273, 49)
        Me.Label118.Name = "Label118"
        Me.Label118.TabIndex = 13
        Me.Label118.Text = "Importo contributo"
        '
        'txtImportoCOntrCassa
        '
        Me.txtImportoCOntrCassa.Location = New System.Drawing.Point(373, 46)
        Me.txtImportoCOntrCassa.Name = "txtImportoCOntrCassa"
        Me.txtImportoCOntrCassa.Size = New System.Drawing.Size(80, 20)
        Me.txtImportoCOntrCassa.TabIndex = 14
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(8, 75)
        Me.Label117.Name = "Label117"
        Me.Label117.TabIndex = 15
        Me.Label117.Text = "Imponibile cassa"
        '
        'txtImponibileCassa
        '
        Me.txtImponibileCassa.Location = New System.Drawing.Point(108, 72)
        Me.txtImponibileCassa.Name = "txtImponibileCassa"
        Me.txtImponibileCassa.Size = New System.Drawing.Size(80, 20)
        Me.txtImponibileCassa.TabIndex = 16
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(273, 75)
        Me.Label116.Name = "Label116"
        Me.Label116.TabIndex = 17
        Me.Label116.Text = "Aliquota IVA"
        '
        'txtAliqContribCassa
        '
        Me.txtAliqContribCassa.Location = New System.Drawing.Point(373, 72)
        Me.txtAliqContribCassa.Name = "txtAliqContribCassa"
        Me.txtAliqContribCassa.Size = New System.Drawing.Size(80, 20)
        Me.txtAliqContribCassa.TabIndex = 18
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(8, 101)
        Me.Label114.Name = "Label114"
        Me.Label114.TabIndex = 19
        Me.Label114.Text = "Rif. amministraz."
        '
        'txtRifAmmininstraz
        '
        Me.txtRifAmmininstraz.Location = New System.Drawing.Point(108, 98)
        Me.txtRifAmmininstraz.Name = "txtRifAmmininstraz"
        Me.txtRifAmmininstraz.Size = New System.Drawing.Size(110, 20)
        Me.txtRifAmmininstraz.TabIndex = 20
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(273, 101)
        Me.Label113.Name = "Label113"
        Me.Label113.TabIndex = 21
        Me.Label113.Text = "Ritenuta"
        '
        'chkRitenutaCassa
        '
        Me.chkRitenutaCassa.AutoSize = True
        Me.chkRitenutaCassa.UseVisualStyleBackColor = True
        Me.chkRitenutaCassa.Location = New System.Drawing.Point(373, 100)
        Me.chkRitenutaCassa.Name = "chkRitenutaCassa"
        Me.chkRitenutaCassa.TabIndex = 22
        Me.chkRitenutaCassa.Text = "Ritenuta cassa"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(273, 72)
        Me.Label112.Name = "Label112"
        Me.Label112.TabIndex = 23
        Me.Label112.Text = ""
        '
        'txtRitenutaCassa
        '
        Me.txtRitenutaCassa.Location = New System.Drawing.Point(373, 69)
        Me.txtRitenutaCassa.Name = "txtRitenutaCassa"
        Me.txtRitenutaCassa.Size = New System.Drawing.Size(40, 20)
        Me.txtRitenutaCassa.TabIndex = 24
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbTipoPagamento)
        Me.GroupBox2.Controls.Add(Me.lnkAssociaTipoPagamento)
        Me.GroupBox2.Controls.Add(Me.lblCondizioniPagamento)
        Me.GroupBox2.Controls.Add(Me.cmbModPagamento)
        Me.GroupBox2.Controls.Add(Me.txtCondizioniPagamento)
        Me.GroupBox2.Controls.Add(Me.cmbCodiceValuta)
        Me.GroupBox2.Controls.Add(Me.Label107)
        Me.GroupBox2.Controls.Add(Me.Label108)
        Me.GroupBox2.Controls.Add(Me.lblDescrModPag)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Location = New System.Drawing.Point(556, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 100)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.Text = "Dati pagamento"
        '
        'lblCondizioniPagamento
        '
        Me.lblCondizioniPagamento.AutoSize = True
        Me.lblCondizioniPagamento.Location = New System.Drawing.Point(8, 23)
        Me.lblCondizioniPagamento.Name = "lblCondizioniPagamento"
        Me.lblCondizioniPagamento.TabIndex = 26
        Me.lblCondizioniPagamento.Text = "Condizioni"
        '
        'txtCondizioniPagamento
        '
        Me.txtCondizioniPagamento.Location = New System.Drawing.Point(108, 20)
        Me.txtCondizioniPagamento.Name = "txtCondizioniPagamento"
        Me.txtCondizioniPagamento.Size = New System.Drawing.Size(150, 20)
        Me.txtCondizioniPagamento.TabIndex = 27
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(273, 23)
        Me.Label108.Name = "Label108"
        Me.Label108.TabIndex = 28
        Me.Label108.Text = "Valuta"
        '
        'cmbCodiceValuta
        '
        Me.cmbCodiceValuta.Items.AddRange(New Object() {"EUR"})
        Me.cmbCodiceValuta.Location = New System.Drawing.Point(373, 20)
        Me.cmbCodiceValuta.Name = "cmbCodiceValuta"
        Me.cmbCodiceValuta.Size = New System.Drawing.Size(70, 21)
        Me.cmbCodiceValuta.TabIndex = 29
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(8, 49)
        Me.Label107.Name = "Label107"
        Me.Label107.TabIndex = 30
        Me.Label107.Text = "Modalità"
        '
        'cmbModPagamento
        '
        Me.cmbModPagamento.AutoSize = True
        Me.cmbModPagamento.Location = New System.Drawing.Point(108, 49)
        Me.cmbModPagamento.Name = "cmbModPagamento"
        Me.cmbModPagamento.TabIndex = 31
        Me.cmbModPagamento.Text = ""
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(273, 46)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(60, 20)
        Me.cmbTipoPagamento.TabIndex = 32
        '
        'lnkAssociaTipoPagamento
        '
        Me.lnkAssociaTipoPagamento.AutoSize = True
        Me.lnkAssociaTipoPagamento.Location = New System.Drawing.Point(8, 75)
        Me.lnkAssociaTipoPagamento.Name = "lnkAssociaTipoPagamento"
        Me.lnkAssociaTipoPagamento.TabIndex = 33
        Me.lnkAssociaTipoPagamento.Text = "Associa tipo pagamento"
        '
        'lblDescrModPag
        '
        Me.lblDescrModPag.AutoSize = True
        Me.lblDescrModPag.Location = New System.Drawing.Point(273, 75)
        Me.lblDescrModPag.Name = "lblDescrModPag"
        Me.lblDescrModPag.TabIndex = 34
        Me.lblDescrModPag.Text = ""
        '
        'grp_datiRitenuta
        '
        Me.grp_datiRitenuta.Controls.Add(Me.lblTipoRitenuta)
        Me.grp_datiRitenuta.Controls.Add(Me.lblINfoRitenuta)
        Me.grp_datiRitenuta.Controls.Add(Me.lblInfoCodici)
        Me.grp_datiRitenuta.Controls.Add(Me.cmbCodiceRit)
        Me.grp_datiRitenuta.Controls.Add(Me.Label121)
        Me.grp_datiRitenuta.Controls.Add(Me.Label122)
        Me.grp_datiRitenuta.Controls.Add(Me.cmbTipoRItenuta)
        Me.grp_datiRitenuta.TabStop = False
        Me.grp_datiRitenuta.Location = New System.Drawing.Point(556, 160)
        Me.grp_datiRitenuta.Name = "grp_datiRitenuta"
        Me.grp_datiRitenuta.Size = New System.Drawing.Size(536, 74)
        Me.grp_datiRitenuta.TabIndex = 35
        Me.grp_datiRitenuta.Text = "Dati ritenuta"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(8, 23)
        Me.Label121.Name = "Label121"
        Me.Label121.TabIndex = 36
        Me.Label121.Text = "Tipo ritenuta"
        '
        'cmbTipoRItenuta
        '
        Me.cmbTipoRItenuta.Items.AddRange(New Object() {"", "RT01", "RT02", "RT03", "RT04", "RT05", "RT06"})
        Me.cmbTipoRItenuta.Location = New System.Drawing.Point(108, 20)
        Me.cmbTipoRItenuta.Name = "cmbTipoRItenuta"
        Me.cmbTipoRItenuta.Size = New System.Drawing.Size(80, 21)
        Me.cmbTipoRItenuta.TabIndex = 37
        '
        'lblTipoRitenuta
        '
        Me.lblTipoRitenuta.AutoSize = True
        Me.lblTipoRitenuta.Location = New System.Drawing.Point(273, 23)
        Me.lblTipoRitenuta.Name = "lblTipoRitenuta"
        Me.lblTipoRitenuta.TabIndex = 38
        Me.lblTipoRitenuta.Text = ""
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(8, 49)
        Me.Label122.Name = "Label122"
        Me.Label122.TabIndex = 39
        Me.Label122.Text = "Causale pagam."
        '
        'cmbCodiceRit
        '
        Me.cmbCodiceRit.Items.AddRange(New Object() {"", "A", "B", "C", "D", "E", "G", "H", "I", "L", "L1", "M", "M1", "M2", "N", "O", "O1", "P", "Q", "R", "S", "T", "U", "V", "V1", "V2", "W", "X", "Y", "ZO"})
        Me.cmbCodiceRit.Location = New System.Drawing.Point(108, 46)
        Me.cmbCodiceRit.Name = "cmbCodiceRit"
        Me.cmbCodiceRit.Size = New System.Drawing.Size(80, 21)
        Me.cmbCodiceRit.TabIndex = 40
        '
        'lblInfoCodici
        '
        Me.lblInfoCodici.AutoSize = True
        Me.lblInfoCodici.Location = New System.Drawing.Point(273, 49)
        Me.lblInfoCodici.Name = "lblInfoCodici"
        Me.lblInfoCodici.TabIndex = 41
        Me.lblInfoCodici.Text = "Info codici"
        '
        'lblINfoRitenuta
        '
        Me.lblINfoRitenuta.AutoSize = True
        Me.lblINfoRitenuta.Location = New System.Drawing.Point(8, 75)
        Me.lblINfoRitenuta.Name = "lblINfoRitenuta"
        Me.lblINfoRitenuta.TabIndex = 42
        Me.lblINfoRitenuta.Text = ""
        '
        'grp_datiBollo
        '
        Me.grp_datiBollo.Controls.Add(Me.chkBolloVirtuale)
        Me.grp_datiBollo.Controls.Add(Me.Label109)
        Me.grp_datiBollo.Controls.Add(Me.txtImportoBollo)
        Me.grp_datiBollo.Controls.Add(Me.txtBollaVirtuale)
        Me.grp_datiBollo.TabStop = False
        Me.grp_datiBollo.Location = New System.Drawing.Point(556, 236)
        Me.grp_datiBollo.Name = "grp_datiBollo"
        Me.grp_datiBollo.Size = New System.Drawing.Size(536, 50)
        Me.grp_datiBollo.TabIndex = 43
        Me.grp_datiBollo.Text = "Bollo"
        '
        'chkBolloVirtuale
        '
        Me.chkBolloVirtuale.AutoSize = True
        Me.chkBolloVirtuale.UseVisualStyleBackColor = True
        Me.chkBolloVirtuale.Location = New System.Drawing.Point(8, 21)
        Me.chkBolloVirtuale.Name = "chkBolloVirtuale"
        Me.chkBolloVirtuale.TabIndex = 44
        Me.chkBolloVirtuale.Text = "Bollo virtuale"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(150, 22)
        Me.Label109.Name = "Label109"
        Me.Label109.TabIndex = 45
        Me.Label109.Text = "Importo"
        '
        'txtImportoBollo
        '
        Me.txtImportoBollo.Location = New System.Drawing.Point(210, 19)
        Me.txtImportoBollo.Name = "txtImportoBollo"
        Me.txtImportoBollo.Size = New System.Drawing.Size(80, 20)
        Me.txtImportoBollo.TabIndex = 46
        '
        'txtBollaVirtuale
        '
        Me.txtBollaVirtuale.Location = New System.Drawing.Point(300, 19)
        Me.txtBollaVirtuale.Name = "txtBollaVirtuale"
        Me.txtBollaVirtuale.Size = New System.Drawing.Size(40, 20)
        Me.txtBollaVirtuale.TabIndex = 47
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label127)
        Me.GroupBox14.Controls.Add(Me.txtRiferimentoAmministrazione)
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Location = New System.Drawing.Point(556, 288)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(536, 50)
        Me.GroupBox14.TabIndex = 48
        Me.GroupBox14.Text = "Riferimento amministrazione"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(8, 22)
        Me.Label127.Name = "Label127"
        Me.Label127.TabIndex = 49
        Me.Label127.Text = "Riferimento"
        '
        'txtRiferimentoAmministrazione
        '
        Me.txtRiferimentoAmministrazione.Location = New System.Drawing.Point(108, 19)
        Me.txtRiferimentoAmministrazione.Name = "txtRiferimentoAmministrazione"
        Me.txtRiferimentoAmministrazione.Size = New System.Drawing.Size(200, 20)
        Me.txtRiferimentoAmministrazione.TabIndex = 50
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.dteDataScadDocRIf)
        Me.GroupBox13.Controls.Add(Me.Label131)
        Me.GroupBox13.Controls.Add(Me.txtPosizInDettDoc_DocRiferimento)
        Me.GroupBox13.Controls.Add(Me.lblInsDichiarazione)
        Me.GroupBox13.Controls.Add(Me.btnInsDocRifFattPA)
        Me.GroupBox13.Controls.Add(Me.Label23)
        Me.GroupBox13.Controls.Add(Me.txtCommessa_DocRiferimento)
        Me.GroupBox13.Controls.Add(Me.Label111)
        Me.GroupBox13.Controls.Add(Me.Label110)
        Me.GroupBox13.Controls.Add(Me.txtCIG_DocRiferimento)
        Me.GroupBox13.Controls.Add(Me.Label100)
        Me.GroupBox13.Controls.Add(Me.cmbDocRiferimento)
        Me.GroupBox13.Controls.Add(Me.txtIDNumDoc_Riferimento)
        Me.GroupBox13.Controls.Add(Me.Label102)
        Me.GroupBox13.Controls.Add(Me.Label103)
        Me.GroupBox13.Controls.Add(Me.txtCUP_DocRiferimento)
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Location = New System.Drawing.Point(6, 58)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(544, 150)
        Me.GroupBox13.TabIndex = 51
        Me.GroupBox13.Text = "Documento di riferimento"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(8, 23)
        Me.Label100.Name = "Label100"
        Me.Label100.TabIndex = 52
        Me.Label100.Text = "Tipo"
        '
        'cmbDocRiferimento
        '
        Me.cmbDocRiferimento.Items.AddRange(New Object() {"", "Ordine di acquisto", "Contratto", "Convenzione", "Ricezione", "Fattura collegata", "Doc. di trasporto"})
        Me.cmbDocRiferimento.Location = New System.Drawing.Point(108, 20)
        Me.cmbDocRiferimento.Name = "cmbDocRiferimento"
        Me.cmbDocRiferimento.Size = New System.Drawing.Size(150, 21)
        Me.cmbDocRiferimento.TabIndex = 53
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(278, 23)
        Me.Label102.Name = "Label102"
        Me.Label102.TabIndex = 54
        Me.Label102.Text = "Numero"
        '
        'txtIDNumDoc_Riferimento
        '
        Me.txtIDNumDoc_Riferimento.Location = New System.Drawing.Point(378, 20)
        Me.txtIDNumDoc_Riferimento.Name = "txtIDNumDoc_Riferimento"
        Me.txtIDNumDoc_Riferimento.Size = New System.Drawing.Size(150, 20)
        Me.txtIDNumDoc_Riferimento.TabIndex = 55
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(8, 49)
        Me.Label131.Name = "Label131"
        Me.Label131.TabIndex = 56
        Me.Label131.Text = "Data"
        '
        'dteDataScadDocRIf
        '
        Me.dteDataScadDocRIf.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataScadDocRIf.Location = New System.Drawing.Point(108, 46)
        Me.dteDataScadDocRIf.Name = "dteDataScadDocRIf"
        Me.dteDataScadDocRIf.Size = New System.Drawing.Size(150, 20)
        Me.dteDataScadDocRIf.TabIndex = 57
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(278, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 58
        Me.Label23.Text = "Posizione riga"
        '
        'txtPosizInDettDoc_DocRiferimento
        '
        Me.txtPosizInDettDoc_DocRiferimento.Location = New System.Drawing.Point(378, 46)
        Me.txtPosizInDettDoc_DocRiferimento.Name = "txtPosizInDettDoc_DocRiferimento"
        Me.txtPosizInDettDoc_DocRiferimento.Size = New System.Drawing.Size(150, 20)
        Me.txtPosizInDettDoc_DocRiferimento.TabIndex = 59
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(8, 75)
        Me.Label103.Name = "Label103"
        Me.Label103.TabIndex = 60
        Me.Label103.Text = "CUP"
        '
        'txtCUP_DocRiferimento
        '
        Me.txtCUP_DocRiferimento.Location = New System.Drawing.Point(108, 72)
        Me.txtCUP_DocRiferimento.Name = "txtCUP_DocRiferimento"
        Me.txtCUP_DocRiferimento.Size = New System.Drawing.Size(150, 20)
        Me.txtCUP_DocRiferimento.TabIndex = 61
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(278, 75)
        Me.Label110.Name = "Label110"
        Me.Label110.TabIndex = 62
        Me.Label110.Text = "CIG"
        '
        'txtCIG_DocRiferimento
        '
        Me.txtCIG_DocRiferimento.Location = New System.Drawing.Point(378, 72)
        Me.txtCIG_DocRiferimento.Name = "txtCIG_DocRiferimento"
        Me.txtCIG_DocRiferimento.Size = New System.Drawing.Size(150, 20)
        Me.txtCIG_DocRiferimento.TabIndex = 63
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(8, 101)
        Me.Label111.Name = "Label111"
        Me.Label111.TabIndex = 64
        Me.Label111.Text = "Commessa"
        '
        'txtCommessa_DocRiferimento
        '
        Me.txtCommessa_DocRiferimento.Location = New System.Drawing.Point(108, 98)
        Me.txtCommessa_DocRiferimento.Name = "txtCommessa_DocRiferimento"
        Me.txtCommessa_DocRiferimento.Size = New System.Drawing.Size(150, 20)
        Me.txtCommessa_DocRiferimento.TabIndex = 65
        '
        'btnInsDocRifFattPA
        '
        Me.btnInsDocRifFattPA.UseVisualStyleBackColor = True
        Me.btnInsDocRifFattPA.Location = New System.Drawing.Point(278, 97)
        Me.btnInsDocRifFattPA.Name = "btnInsDocRifFattPA"
        Me.btnInsDocRifFattPA.Size = New System.Drawing.Size(100, 23)
        Me.btnInsDocRifFattPA.TabIndex = 66
        Me.btnInsDocRifFattPA.Text = "Inserisci"
        '
        'lblInsDichiarazione
        '
        Me.lblInsDichiarazione.AutoSize = True
        Me.lblInsDichiarazione.Location = New System.Drawing.Point(8, 127)
        Me.lblInsDichiarazione.Name = "lblInsDichiarazione"
        Me.lblInsDichiarazione.TabIndex = 67
        Me.lblInsDichiarazione.Text = ""
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(6, 10)
        Me.Label123.Name = "Label123"
        Me.Label123.TabIndex = 68
        Me.Label123.Text = "Formato trasmissione"
        '
        'cmbFormatoTrasmissione
        '
        Me.cmbFormatoTrasmissione.Items.AddRange(New Object() {"FPA12", "FPR12"})
        Me.cmbFormatoTrasmissione.Location = New System.Drawing.Point(126, 7)
        Me.cmbFormatoTrasmissione.Name = "cmbFormatoTrasmissione"
        Me.cmbFormatoTrasmissione.Size = New System.Drawing.Size(80, 21)
        Me.cmbFormatoTrasmissione.TabIndex = 69
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(220, 10)
        Me.Label129.Name = "Label129"
        Me.Label129.TabIndex = 70
        Me.Label129.Text = "Tipo documento"
        '
        'txtCodificaTipoDoc_FattPA
        '
        Me.txtCodificaTipoDoc_FattPA.Location = New System.Drawing.Point(310, 7)
        Me.txtCodificaTipoDoc_FattPA.Name = "txtCodificaTipoDoc_FattPA"
        Me.txtCodificaTipoDoc_FattPA.Size = New System.Drawing.Size(60, 20)
        Me.txtCodificaTipoDoc_FattPA.TabIndex = 71
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(376, 10)
        Me.Label124.Name = "Label124"
        Me.Label124.TabIndex = 72
        Me.Label124.Text = ""
        '
        'txtDescrizioneDoc_FattPA
        '
        Me.txtDescrizioneDoc_FattPA.Location = New System.Drawing.Point(380, 7)
        Me.txtDescrizioneDoc_FattPA.Name = "txtDescrizioneDoc_FattPA"
        Me.txtDescrizioneDoc_FattPA.Size = New System.Drawing.Size(250, 20)
        Me.txtDescrizioneDoc_FattPA.TabIndex = 73
        '
        'btnTipoDocFattPA
        '
        Me.btnTipoDocFattPA.UseVisualStyleBackColor = True
        Me.btnTipoDocFattPA.Location = New System.Drawing.Point(634, 6)
        Me.btnTipoDocFattPA.Name = "btnTipoDocFattPA"
        Me.btnTipoDocFattPA.Size = New System.Drawing.Size(30, 23)
        Me.btnTipoDocFattPA.TabIndex = 74
        Me.btnTipoDocFattPA.Text = "..."
        '
        'btnConfigParametri
        '
        Me.btnConfigParametri.UseVisualStyleBackColor = True
        Me.btnConfigParametri.Location = New System.Drawing.Point(670, 6)
        Me.btnConfigParametri.Name = "btnConfigParametri"
        Me.btnConfigParametri.Size = New System.Drawing.Size(90, 23)
        Me.btnConfigParametri.TabIndex = 75
        Me.btnConfigParametri.Text = "Parametri"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(780, 10)
        Me.Label125.Name = "Label125"
        Me.Label125.TabIndex = 76
        Me.Label125.Text = "ID"
        '
        'txtIDFattPA
        '
        Me.txtIDFattPA.Location = New System.Drawing.Point(800, 7)
        Me.txtIDFattPA.Name = "txtIDFattPA"
        Me.txtIDFattPA.Size = New System.Drawing.Size(60, 20)
        Me.txtIDFattPA.TabIndex = 77
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(6, 36)
        Me.Label105.Name = "Label105"
        Me.Label105.TabIndex = 78
        Me.Label105.Text = "Causale documento"
        '
        'txtCausaleDocumento
        '
        Me.txtCausaleDocumento.Location = New System.Drawing.Point(126, 33)
        Me.txtCausaleDocumento.Name = "txtCausaleDocumento"
        Me.txtCausaleDocumento.Size = New System.Drawing.Size(504, 20)
        Me.txtCausaleDocumento.TabIndex = 79
        '
        'btnCausaliDoc
        '
        Me.btnCausaliDoc.UseVisualStyleBackColor = True
        Me.btnCausaliDoc.Location = New System.Drawing.Point(634, 32)
        Me.btnCausaliDoc.Name = "btnCausaliDoc"
        Me.btnCausaliDoc.Size = New System.Drawing.Size(30, 23)
        Me.btnCausaliDoc.TabIndex = 80
        Me.btnCausaliDoc.Text = "..."
        '
        'lnkCausaleDoc
        '
        Me.lnkCausaleDoc.AutoSize = True
        Me.lnkCausaleDoc.Location = New System.Drawing.Point(670, 36)
        Me.lnkCausaleDoc.Name = "lnkCausaleDoc"
        Me.lnkCausaleDoc.TabIndex = 81
        Me.lnkCausaleDoc.Text = "Pulisci"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, 212)
        Me.Label88.Name = "Label88"
        Me.Label88.TabIndex = 82
        Me.Label88.Text = "Documenti di riferimento inseriti"
        '
        'dgDocInclusiFattPA
        '
        Me.dgDocInclusiFattPA.AllowUserToAddRows = False
        Me.dgDocInclusiFattPA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDocInclusiFattPA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PA_ID, Me.PA_IDDocumento, Me.PA_IDDocIncluso, Me.PA_IDTipoDoc, Me.PA_DescrizioneDoc, Me.PA_NumDoc, Me.PA_DataDoc, Me.PA_NumItem, Me.PA_CodiceCup, Me.PA_CodiceCIG, Me.PA_CodCommessa, Me.colElimina})
        Me.dgDocInclusiFattPA.Location = New System.Drawing.Point(6, 230)
        Me.dgDocInclusiFattPA.Name = "dgDocInclusiFattPA"
        Me.dgDocInclusiFattPA.Size = New System.Drawing.Size(544, 256)
        Me.dgDocInclusiFattPA.TabIndex = 83
        '
        'PA_ID
        '
        Me.PA_ID.HeaderText = "ID"
        Me.PA_ID.Name = "PA_ID"
        Me.PA_ID.Visible = False
        '
        'PA_IDDocumento
        '
        Me.PA_IDDocumento.HeaderText = "IDDocumento"
        Me.PA_IDDocumento.Name = "PA_IDDocumento"
        Me.PA_IDDocumento.Visible = False
        '
        'PA_IDDocIncluso
        '
        Me.PA_IDDocIncluso.HeaderText = "IDDocIncluso"
        Me.PA_IDDocIncluso.Name = "PA_IDDocIncluso"
        Me.PA_IDDocIncluso.Visible = False
        '
        'PA_IDTipoDoc
        '
        Me.PA_IDTipoDoc.HeaderText = "IDTipoDoc"
        Me.PA_IDTipoDoc.Name = "PA_IDTipoDoc"
        Me.PA_IDTipoDoc.Visible = False
        '
        'PA_DescrizioneDoc
        '
        Me.PA_DescrizioneDoc.HeaderText = "Tipo"
        Me.PA_DescrizioneDoc.Name = "PA_DescrizioneDoc"
        '
        'PA_NumDoc
        '
        Me.PA_NumDoc.HeaderText = "Numero"
        Me.PA_NumDoc.Name = "PA_NumDoc"
        '
        'PA_DataDoc
        '
        Me.PA_DataDoc.HeaderText = "Data"
        Me.PA_DataDoc.Name = "PA_DataDoc"
        '
        'PA_NumItem
        '
        Me.PA_NumItem.HeaderText = "Pos."
        Me.PA_NumItem.Name = "PA_NumItem"
        '
        'PA_CodiceCup
        '
        Me.PA_CodiceCup.HeaderText = "CUP"
        Me.PA_CodiceCup.Name = "PA_CodiceCup"
        '
        'PA_CodiceCIG
        '
        Me.PA_CodiceCIG.HeaderText = "CIG"
        Me.PA_CodiceCIG.Name = "PA_CodiceCIG"
        '
        'PA_CodCommessa
        '
        Me.PA_CodCommessa.HeaderText = "Commessa"
        Me.PA_CodCommessa.Name = "PA_CodCommessa"
        '
        'colElimina
        '
        Me.colElimina.HeaderText = ""
        Me.colElimina.Name = "colElimina"
        '
        'ContextMenuNoPreviewDDT
        '
        Me.ContextMenuNoPreviewDDT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDDTSenzaPrezziNoPreview, Me.MnuDDTConPrezziNoPreview})
        Me.ContextMenuNoPreviewDDT.Name = "ContextMenuNoPreviewDDT"
        Me.ContextMenuNoPreviewDDT.Size = New System.Drawing.Size(261, 48)
        '
        'MnuDDTSenzaPrezziNoPreview
        '
        Me.MnuDDTSenzaPrezziNoPreview.Name = "MnuDDTSenzaPrezziNoPreview"
        Me.MnuDDTSenzaPrezziNoPreview.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDTSenzaPrezziNoPreview.Text = "DDT senza prezzi"
        '
        'MnuDDTConPrezziNoPreview
        '
        Me.MnuDDTConPrezziNoPreview.Name = "MnuDDTConPrezziNoPreview"
        Me.MnuDDTConPrezziNoPreview.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDTConPrezziNoPreview.Text = "DDT con prezzi"
        '
        'ContextMenuAnteprimaDDT
        '
        Me.ContextMenuAnteprimaDDT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDDTClassicoSenzaPrezzi, Me.MnuDDTConPrezzi, Me.MnuDDT_TentataVendita, Me.MnuDDT_TentataVendita2, Me.MnuDDT_ConPartiteAperte})
        Me.ContextMenuAnteprimaDDT.Name = "ContextMenuAnteprimaDDT"
        Me.ContextMenuAnteprimaDDT.Size = New System.Drawing.Size(261, 114)
        '
        'MnuDDTClassicoSenzaPrezzi
        '
        Me.MnuDDTClassicoSenzaPrezzi.Name = "MnuDDTClassicoSenzaPrezzi"
        Me.MnuDDTClassicoSenzaPrezzi.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDTClassicoSenzaPrezzi.Text = "DDT classico senza prezzi"
        '
        'MnuDDTConPrezzi
        '
        Me.MnuDDTConPrezzi.Name = "MnuDDTConPrezzi"
        Me.MnuDDTConPrezzi.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDTConPrezzi.Text = "DDT con prezzi"
        '
        'MnuDDT_TentataVendita
        '
        Me.MnuDDT_TentataVendita.Name = "MnuDDT_TentataVendita"
        Me.MnuDDT_TentataVendita.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDT_TentataVendita.Text = "DDT tentata vendita"
        '
        'MnuDDT_TentataVendita2
        '
        Me.MnuDDT_TentataVendita2.Name = "MnuDDT_TentataVendita2"
        Me.MnuDDT_TentataVendita2.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDT_TentataVendita2.Text = "DDT tentata vendita (2)"
        '
        'MnuDDT_ConPartiteAperte
        '
        Me.MnuDDT_ConPartiteAperte.Name = "MnuDDT_ConPartiteAperte"
        Me.MnuDDT_ConPartiteAperte.Size = New System.Drawing.Size(260, 22)
        Me.MnuDDT_ConPartiteAperte.Text = "DDT con partite aperte"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuFattAcc
        '
        Me.ContextMenuFattAcc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuClassic, Me.ToolStripMenuPartAperte})
        Me.ContextMenuFattAcc.Name = "ContextMenuFattAcc"
        Me.ContextMenuFattAcc.Size = New System.Drawing.Size(261, 48)
        '
        'ToolStripMenuClassic
        '
        Me.ToolStripMenuClassic.Name = "ToolStripMenuClassic"
        Me.ToolStripMenuClassic.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuClassic.Text = "Classica"
        '
        'ToolStripMenuPartAperte
        '
        Me.ToolStripMenuPartAperte.Name = "ToolStripMenuPartAperte"
        Me.ToolStripMenuPartAperte.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripMenuPartAperte.Text = "Con partite aperte"
        '
        'MenuDettagli
        '
        Me.MenuDettagli.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInfo2, Me.ToolStripSeparator2, Me.MnuImpostaColonne, Me.MnuModRiga, Me.MnuElimina, Me.MnuGiascenzaPerMagazzino, Me.MnuGiacenzaVarianti, Me.MnuApriArticolo, Me.MnuSpostaRigaSu, Me.MnuSpostaRigaGiù, Me.MnuReimpostaMisureArt})
        Me.MenuDettagli.Name = "MenuDettagli"
        Me.MenuDettagli.Size = New System.Drawing.Size(261, 246)
        '
        'MnuInfo2
        '
        Me.MnuInfo2.Name = "MnuInfo2"
        Me.MnuInfo2.Size = New System.Drawing.Size(260, 22)
        Me.MnuInfo2.Text = "Info"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(257, 6)
        '
        'MnuImpostaColonne
        '
        Me.MnuImpostaColonne.Name = "MnuImpostaColonne"
        Me.MnuImpostaColonne.Size = New System.Drawing.Size(260, 22)
        Me.MnuImpostaColonne.Text = "Imposta colonne"
        '
        'MnuModRiga
        '
        Me.MnuModRiga.Name = "MnuModRiga"
        Me.MnuModRiga.Size = New System.Drawing.Size(260, 22)
        Me.MnuModRiga.Text = "Modifica riga"
        '
        'MnuElimina
        '
        Me.MnuElimina.Name = "MnuElimina"
        Me.MnuElimina.Size = New System.Drawing.Size(260, 22)
        Me.MnuElimina.Text = "Elimina riga"
        '
        'MnuGiascenzaPerMagazzino
        '
        Me.MnuGiascenzaPerMagazzino.Name = "MnuGiascenzaPerMagazzino"
        Me.MnuGiascenzaPerMagazzino.Size = New System.Drawing.Size(260, 22)
        Me.MnuGiascenzaPerMagazzino.Text = "Giacenza per magazzino"
        '
        'MnuGiacenzaVarianti
        '
        Me.MnuGiacenzaVarianti.Name = "MnuGiacenzaVarianti"
        Me.MnuGiacenzaVarianti.Size = New System.Drawing.Size(260, 22)
        Me.MnuGiacenzaVarianti.Text = "Giacenza varianti"
        '
        'MnuApriArticolo
        '
        Me.MnuApriArticolo.Name = "MnuApriArticolo"
        Me.MnuApriArticolo.Size = New System.Drawing.Size(260, 22)
        Me.MnuApriArticolo.Text = "Apri articolo"
        '
        'MnuSpostaRigaSu
        '
        Me.MnuSpostaRigaSu.Name = "MnuSpostaRigaSu"
        Me.MnuSpostaRigaSu.Size = New System.Drawing.Size(260, 22)
        Me.MnuSpostaRigaSu.Text = "Sposta riga su"
        '
        'MnuSpostaRigaGiù
        '
        Me.MnuSpostaRigaGiù.Name = "MnuSpostaRigaGiù"
        Me.MnuSpostaRigaGiù.Size = New System.Drawing.Size(260, 22)
        Me.MnuSpostaRigaGiù.Text = "Sposta riga giù"
        '
        'MnuReimpostaMisureArt
        '
        Me.MnuReimpostaMisureArt.Name = "MnuReimpostaMisureArt"
        Me.MnuReimpostaMisureArt.Size = New System.Drawing.Size(260, 22)
        Me.MnuReimpostaMisureArt.Text = "Reimposta misure articolo"
        '
        'TimerSottoscorta
        '
        Me.TimerSottoscorta.Interval = 500
        '
        'MnuAltriCampiInFattPA
        '
        Me.MnuAltriCampiInFattPA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NodoCodArt, Me.NodoAltriDatiGestionali})
        Me.MnuAltriCampiInFattPA.Name = "MnuAltriCampiInFattPA"
        Me.MnuAltriCampiInFattPA.Size = New System.Drawing.Size(261, 48)
        '
        'NodoCodArt
        '
        Me.NodoCodArt.Name = "NodoCodArt"
        Me.NodoCodArt.Size = New System.Drawing.Size(260, 22)
        Me.NodoCodArt.Text = "Codice articolo"
        '
        'NodoAltriDatiGestionali
        '
        Me.NodoAltriDatiGestionali.Name = "NodoAltriDatiGestionali"
        Me.NodoAltriDatiGestionali.Size = New System.Drawing.Size(260, 22)
        Me.NodoAltriDatiGestionali.Text = "Altri dati gestionali"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
    End Sub

End Class
