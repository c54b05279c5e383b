Partial Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Impostazioni))
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(10, 189)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Città"
        '
        'txtCittà
        '
        Me.txtCittà.AcceptsReturn = True
        Me.txtCittà.AcceptsTab = True
        Me.txtCittà.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCittà.Location = New System.Drawing.Point(8, 207)
        Me.txtCittà.Name = "txtCittà"
        Me.txtCittà.Size = New System.Drawing.Size(230, 22)
        Me.txtCittà.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(311, 189)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "CAP"
        '
        'txtCAP
        '
        Me.txtCAP.AcceptsReturn = True
        Me.txtCAP.AcceptsTab = True
        Me.txtCAP.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCAP.Location = New System.Drawing.Point(309, 207)
        Me.txtCAP.MaxLength = 5
        Me.txtCAP.Name = "txtCAP"
        Me.txtCAP.Size = New System.Drawing.Size(59, 22)
        Me.txtCAP.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(10, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Indirizzo Sede Legale"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.AcceptsReturn = True
        Me.txtIndirizzo.AcceptsTab = True
        Me.txtIndirizzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIndirizzo.Location = New System.Drawing.Point(8, 162)
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(594, 22)
        Me.txtIndirizzo.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ragione Sociale/Descrizione"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtRagSociale
        '
        Me.txtRagSociale.AcceptsReturn = True
        Me.txtRagSociale.AcceptsTab = True
        Me.txtRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtRagSociale.Location = New System.Drawing.Point(12, 27)
        Me.txtRagSociale.Name = "txtRagSociale"
        Me.txtRagSociale.Size = New System.Drawing.Size(633, 22)
        Me.txtRagSociale.TabIndex = 0
        '
        'TabPannelloImpostazioni
        '
        Me.TabPannelloImpostazioni.Controls.Add(Me.TabAnagrafica)
        Me.TabPannelloImpostazioni.Controls.Add(Me.TabImpostazioni)
        Me.TabPannelloImpostazioni.Controls.Add(Me.TabImpostazioneListini)
        Me.TabPannelloImpostazioni.Controls.Add(Me.TabImpostazioniDoc)
        Me.TabPannelloImpostazioni.ItemSize = New System.Drawing.Size(130, 40)
        Me.TabPannelloImpostazioni.Location = New System.Drawing.Point(6, 0)
        Me.TabPannelloImpostazioni.Name = "TabPannelloImpostazioni"
        Me.TabPannelloImpostazioni.SelectedIndex = 0
        Me.TabPannelloImpostazioni.Size = New System.Drawing.Size(987, 663)
        Me.TabPannelloImpostazioni.TabIndex = 5
        '
        'TabImpostazioniDoc
        '
        Me.TabImpostazioniDoc.Controls.Add(Me.TabControl2)
        Me.TabImpostazioniDoc.Location = New System.Drawing.Point(4, 44)
        Me.TabImpostazioniDoc.Name = "TabImpostazioniDoc"
        Me.TabImpostazioniDoc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImpostazioniDoc.Size = New System.Drawing.Size(979, 615)
        Me.TabImpostazioniDoc.TabIndex = 7
        Me.TabImpostazioniDoc.Text = "IMPOST.DOCUMENTI"
        Me.TabImpostazioniDoc.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabDoc)
        Me.TabControl2.Controls.Add(Me.TabParStampa)
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(968, 603)
        Me.TabControl2.TabIndex = 759
        '
        'TabDoc
        '
        Me.TabDoc.Controls.Add(Me.dgElencoDoc)
        Me.TabDoc.Controls.Add(Me.Panel20)
        Me.TabDoc.Location = New System.Drawing.Point(4, 22)
        Me.TabDoc.Name = "TabDoc"
        Me.TabDoc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDoc.Size = New System.Drawing.Size(960, 577)
        Me.TabDoc.TabIndex = 0
        Me.TabDoc.Text = "Documenti"
        Me.TabDoc.UseVisualStyleBackColor = True
        '
        'dgElencoDoc
        '
        Me.dgElencoDoc.AllowUserToAddRows = False
        Me.dgElencoDoc.AllowUserToDeleteRows = False
        Me.dgElencoDoc.AllowUserToResizeRows = False
        Me.dgElencoDoc.BackgroundColor = System.Drawing.Color.White
        Me.dgElencoDoc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoDoc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDTipoDocumento, Me.col_Descrizione})
        Me.dgElencoDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoDoc.Location = New System.Drawing.Point(3, 6)
        Me.dgElencoDoc.MultiSelect = False
        Me.dgElencoDoc.Name = "dgElencoDoc"
        Me.dgElencoDoc.ReadOnly = True
        Me.dgElencoDoc.RowHeadersVisible = False
        Me.dgElencoDoc.Size = New System.Drawing.Size(223, 565)
        Me.dgElencoDoc.TabIndex = 758
        '
        'col_IDTipoDocumento
        '
        Me.col_IDTipoDocumento.DataPropertyName = "IDTipoDocumento"
        Me.col_IDTipoDocumento.HeaderText = "IDTipoDocumento"
        Me.col_IDTipoDocumento.Name = "col_IDTipoDocumento"
        Me.col_IDTipoDocumento.ReadOnly = True
        Me.col_IDTipoDocumento.Visible = False
        '
        'col_Descrizione
        '
        Me.col_Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Descrizione.DataPropertyName = "Descrizione"
        Me.col_Descrizione.HeaderText = "Tipo Documento"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.ReadOnly = True
        Me.col_Descrizione.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.SystemColors.Control
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Panel35)
        Me.Panel20.Controls.Add(Me.chkStessaNumerazFatture)
        Me.Panel20.Controls.Add(Me.chkNascondiLogoEIntestazione)
        Me.Panel20.Controls.Add(Me.PanGestIntestazDoc)
        Me.Panel20.Controls.Add(Me.chkModalitàTouch)
        Me.Panel20.Controls.Add(Me.PanGestIntestazDocFatture)
        Me.Panel20.Controls.Add(Me.chkStampaPrevDC)
        Me.Panel20.Controls.Add(Me.chkGenOrdineArtSottoscorta)
        Me.Panel20.Controls.Add(Me.chkStampaCodiceFornitore)
        Me.Panel20.Controls.Add(Me.opzOrdiniNoPrz)
        Me.Panel20.Controls.Add(Me.chkSalvaModifDocSenzaConferma)
        Me.Panel20.Controls.Add(Me.opzVisColNumColli)
        Me.Panel20.Controls.Add(Me.lblListinoPredef)
        Me.Panel20.Controls.Add(Me.btnGestReparti)
        Me.Panel20.Controls.Add(Me.pan_RegCassa)
        Me.Panel20.Controls.Add(Me.chk_AggPrzAcq)
        Me.Panel20.Controls.Add(Me.opzMOstraSkInteroVB)
        Me.Panel20.Controls.Add(Me.lnkCancPagPredVB)
        Me.Panel20.Controls.Add(Me.btnPagPredefVB)
        Me.Panel20.Controls.Add(Me.lblPagPredefVB)
        Me.Panel20.Controls.Add(Me.cmbPagPredefVB)
        Me.Panel20.Controls.Add(Me.opzNascondiDataProdLotto)
        Me.Panel20.Controls.Add(Me.opzNascondiDataScadLotto)
        Me.Panel20.Controls.Add(Me.pan_opzRegFattFornitore)
        Me.Panel20.Controls.Add(Me.del_noteAggiuntive)
        Me.Panel20.Controls.Add(Me.bitNonVisTotIvatiInStampa)
        Me.Panel20.Controls.Add(Me.btnNoteGenerali)
        Me.Panel20.Controls.Add(Me.txtNotePredefPiePagina)
        Me.Panel20.Controls.Add(Me.lblInsNoteAggiuntive)
        Me.Panel20.Controls.Add(Me.txtNoteGenPredef)
        Me.Panel20.Controls.Add(Me.del_piePagina)
        Me.Panel20.Controls.Add(Me.bitVisIntestazioneAzienda)
        Me.Panel20.Controls.Add(Me.cmbListinoPredef)
        Me.Panel20.Controls.Add(Me.btnNotePièDiPagina)
        Me.Panel20.Controls.Add(Me.opzAttivaListinoPredFatt)
        Me.Panel20.Controls.Add(Me.opzVisPrzIvati)
        Me.Panel20.Controls.Add(Me.lblInsNotePiePagina)
        Me.Panel20.Controls.Add(Me.txtNumFattPA)
        Me.Panel20.Controls.Add(Me.btnNUmFattPA)
        Me.Panel20.Controls.Add(Me.lblNUmFattPA)
        Me.Panel20.Controls.Add(Me.btnNumerazDoc)
        Me.Panel20.Controls.Add(Me.cmbNr2)
        Me.Panel20.Controls.Add(Me.lblNumPredef)
        Me.Panel20.Location = New System.Drawing.Point(229, 6)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(728, 565)
        Me.Panel20.TabIndex = 754
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.SystemColors.Info
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.btnSaveLayout)
        Me.Panel35.Controls.Add(Me.cmbLayoutPrint)
        Me.Panel35.Controls.Add(Me.Label51)
        Me.Panel35.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel35.Location = New System.Drawing.Point(358, 288)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(345, 100)
        Me.Panel35.TabIndex = 933
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaveLayout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveLayout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveLayout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveLayout.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnSaveLayout.ForeColor = System.Drawing.Color.Black
        Me.btnSaveLayout.Location = New System.Drawing.Point(247, 43)
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(86, 26)
        Me.btnSaveLayout.TabIndex = 920
        Me.btnSaveLayout.Text = "Salva Layout"
        Me.btnSaveLayout.UseVisualStyleBackColor = False
        '
        'cmbLayoutPrint
        '
        Me.cmbLayoutPrint.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbLayoutPrint.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbLayoutPrint.BackColor = System.Drawing.Color.Lavender
        Me.cmbLayoutPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLayoutPrint.DisplayMember = "Descrizione"
        Me.cmbLayoutPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayoutPrint.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbLayoutPrint.FormattingEnabled = True
        Me.cmbLayoutPrint.Items.AddRange(New Object() {"Layout standard (corpo doc. con righe verticali continue)", "Layout semplificato (griglia evidenziata, vista compatta)"})
        Me.cmbLayoutPrint.Location = New System.Drawing.Point(8, 21)
        Me.cmbLayoutPrint.Name = "cmbLayoutPrint"
        Me.cmbLayoutPrint.Size = New System.Drawing.Size(325, 21)
        Me.cmbLayoutPrint.TabIndex = 720
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label51.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label51.Location = New System.Drawing.Point(4, 4)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(86, 13)
        Me.Label51.TabIndex = 719
        Me.Label51.Text = "Layout del report"
        '
        'chkStessaNumerazFatture
        '
        Me.chkStessaNumerazFatture.AutoSize = True
        Me.chkStessaNumerazFatture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStessaNumerazFatture.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkStessaNumerazFatture.Location = New System.Drawing.Point(7, 259)
        Me.chkStessaNumerazFatture.Name = "chkStessaNumerazFatture"
        Me.chkStessaNumerazFatture.Size = New System.Drawing.Size(336, 17)
        Me.chkStessaNumerazFatture.TabIndex = 932
        Me.chkStessaNumerazFatture.Text = "Utilizza stessa numerazione delle Fatture per le Note Credito"
        Me.chkStessaNumerazFatture.UseVisualStyleBackColor = False
        '
        'chkNascondiLogoEIntestazione
        '
        Me.chkNascondiLogoEIntestazione.AutoSize = True
        Me.chkNascondiLogoEIntestazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkNascondiLogoEIntestazione.Enabled = False
        Me.chkNascondiLogoEIntestazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkNascondiLogoEIntestazione.Location = New System.Drawing.Point(7, 236)
        Me.chkNascondiLogoEIntestazione.Name = "chkNascondiLogoEIntestazione"
        Me.chkNascondiLogoEIntestazione.Size = New System.Drawing.Size(413, 17)
        Me.chkNascondiLogoEIntestazione.TabIndex = 931
        Me.chkNascondiLogoEIntestazione.Text = "Nascondi logo e instestazione azienda nella stampa (per carta prestampata)"
        Me.chkNascondiLogoEIntestazione.UseVisualStyleBackColor = False
        '
        'PanGestIntestazDoc
        '
        Me.PanGestIntestazDoc.Controls.Add(Me.txtIntestazioneDocStampa)
        Me.PanGestIntestazDoc.Controls.Add(Me.lblIntestDocStampa)
        Me.PanGestIntestazDoc.Controls.Add(Me.lnk_ImpPredefIntestazione)
        Me.PanGestIntestazDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanGestIntestazDoc.Location = New System.Drawing.Point(3, 5)
        Me.PanGestIntestazDoc.Name = "PanGestIntestazDoc"
        Me.PanGestIntestazDoc.Size = New System.Drawing.Size(460, 42)
        Me.PanGestIntestazDoc.TabIndex = 925
        '
        'txtIntestazioneDocStampa
        '
        Me.txtIntestazioneDocStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIntestazioneDocStampa.Location = New System.Drawing.Point(3, 19)
        Me.txtIntestazioneDocStampa.Name = "txtIntestazioneDocStampa"
        Me.txtIntestazioneDocStampa.Size = New System.Drawing.Size(374, 22)
        Me.txtIntestazioneDocStampa.TabIndex = 770
        '
        'lblIntestDocStampa
        '
        Me.lblIntestDocStampa.AutoSize = True
        Me.lblIntestDocStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblIntestDocStampa.Location = New System.Drawing.Point(1, 2)
        Me.lblIntestDocStampa.Name = "lblIntestDocStampa"
        Me.lblIntestDocStampa.Size = New System.Drawing.Size(187, 13)
        Me.lblIntestDocStampa.TabIndex = 771
        Me.lblIntestDocStampa.Text = "Intestazione Documento di Stampa"
        Me.lblIntestDocStampa.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnk_ImpPredefIntestazione
        '
        Me.lnk_ImpPredefIntestazione.AutoSize = True
        Me.lnk_ImpPredefIntestazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnk_ImpPredefIntestazione.Location = New System.Drawing.Point(265, 4)
        Me.lnk_ImpPredefIntestazione.Name = "lnk_ImpPredefIntestazione"
        Me.lnk_ImpPredefIntestazione.Size = New System.Drawing.Size(112, 13)
        Me.lnk_ImpPredefIntestazione.TabIndex = 772
        Me.lnk_ImpPredefIntestazione.TabStop = True
        Me.lnk_ImpPredefIntestazione.Text = "Imposta Predefintito"
        '
        'chkModalitàTouch
        '
        Me.chkModalitàTouch.AutoSize = True
        Me.chkModalitàTouch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkModalitàTouch.Enabled = False
        Me.chkModalitàTouch.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkModalitàTouch.Location = New System.Drawing.Point(470, 129)
        Me.chkModalitàTouch.Name = "chkModalitàTouch"
        Me.chkModalitàTouch.Size = New System.Drawing.Size(153, 17)
        Me.chkModalitàTouch.TabIndex = 929
        Me.chkModalitàTouch.Text = "V. Banco Modalità Touch"
        Me.chkModalitàTouch.UseVisualStyleBackColor = False
        '
        'PanGestIntestazDocFatture
        '
        Me.PanGestIntestazDocFatture.Controls.Add(Me.lnk_ImpPredefIntestazioneFatture)
        Me.PanGestIntestazDocFatture.Controls.Add(Me.Label22)
        Me.PanGestIntestazDocFatture.Controls.Add(Me.chkIntestFattAcc)
        Me.PanGestIntestazDocFatture.Controls.Add(Me.chkIntestFattImm)
        Me.PanGestIntestazDocFatture.Controls.Add(Me.txtIntestazDocFatture)
        Me.PanGestIntestazDocFatture.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanGestIntestazDocFatture.Location = New System.Drawing.Point(3, 5)
        Me.PanGestIntestazDocFatture.Name = "PanGestIntestazDocFatture"
        Me.PanGestIntestazDocFatture.Size = New System.Drawing.Size(460, 42)
        Me.PanGestIntestazDocFatture.TabIndex = 924
        Me.PanGestIntestazDocFatture.Visible = False
        '
        'lnk_ImpPredefIntestazioneFatture
        '
        Me.lnk_ImpPredefIntestazioneFatture.AutoSize = True
        Me.lnk_ImpPredefIntestazioneFatture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_ImpPredefIntestazioneFatture.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnk_ImpPredefIntestazioneFatture.Location = New System.Drawing.Point(347, 1)
        Me.lnk_ImpPredefIntestazioneFatture.Name = "lnk_ImpPredefIntestazioneFatture"
        Me.lnk_ImpPredefIntestazioneFatture.Size = New System.Drawing.Size(112, 13)
        Me.lnk_ImpPredefIntestazioneFatture.TabIndex = 929
        Me.lnk_ImpPredefIntestazioneFatture.TabStop = True
        Me.lnk_ImpPredefIntestazioneFatture.Text = "Imposta Predefintito"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(6, 1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(198, 15)
        Me.Label22.TabIndex = 772
        Me.Label22.Text = "Intestazione Documento di Stampa"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkIntestFattAcc
        '
        Me.chkIntestFattAcc.AutoSize = True
        Me.chkIntestFattAcc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkIntestFattAcc.Location = New System.Drawing.Point(108, 20)
        Me.chkIntestFattAcc.Name = "chkIntestFattAcc"
        Me.chkIntestFattAcc.Size = New System.Drawing.Size(94, 17)
        Me.chkIntestFattAcc.TabIndex = 1
        Me.chkIntestFattAcc.Text = "Fatt. Accomp."
        Me.chkIntestFattAcc.UseVisualStyleBackColor = True
        '
        'chkIntestFattImm
        '
        Me.chkIntestFattImm.AutoSize = True
        Me.chkIntestFattImm.Checked = True
        Me.chkIntestFattImm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkIntestFattImm.Location = New System.Drawing.Point(6, 20)
        Me.chkIntestFattImm.Name = "chkIntestFattImm"
        Me.chkIntestFattImm.Size = New System.Drawing.Size(101, 17)
        Me.chkIntestFattImm.TabIndex = 0
        Me.chkIntestFattImm.TabStop = True
        Me.chkIntestFattImm.Text = "Fatt.Immediata"
        Me.chkIntestFattImm.UseVisualStyleBackColor = True
        '
        'txtIntestazDocFatture
        '
        Me.txtIntestazDocFatture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIntestazDocFatture.Location = New System.Drawing.Point(203, 17)
        Me.txtIntestazDocFatture.Name = "txtIntestazDocFatture"
        Me.txtIntestazDocFatture.Size = New System.Drawing.Size(244, 22)
        Me.txtIntestazDocFatture.TabIndex = 926
        '
        'chkStampaPrevDC
        '
        Me.chkStampaPrevDC.AutoSize = True
        Me.chkStampaPrevDC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStampaPrevDC.Enabled = False
        Me.chkStampaPrevDC.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkStampaPrevDC.Location = New System.Drawing.Point(470, 213)
        Me.chkStampaPrevDC.Name = "chkStampaPrevDC"
        Me.chkStampaPrevDC.Size = New System.Drawing.Size(191, 17)
        Me.chkStampaPrevDC.TabIndex = 928
        Me.chkStampaPrevDC.Text = "Stampa Preventivo doppia copia"
        Me.chkStampaPrevDC.UseVisualStyleBackColor = False
        '
        'chkGenOrdineArtSottoscorta
        '
        Me.chkGenOrdineArtSottoscorta.AutoSize = True
        Me.chkGenOrdineArtSottoscorta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkGenOrdineArtSottoscorta.Enabled = False
        Me.chkGenOrdineArtSottoscorta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkGenOrdineArtSottoscorta.Location = New System.Drawing.Point(470, 236)
        Me.chkGenOrdineArtSottoscorta.Name = "chkGenOrdineArtSottoscorta"
        Me.chkGenOrdineArtSottoscorta.Size = New System.Drawing.Size(222, 17)
        Me.chkGenOrdineArtSottoscorta.TabIndex = 930
        Me.chkGenOrdineArtSottoscorta.Text = "Genera Ordine per Articoli sottoscorta"
        Me.ToolTip1.SetToolTip(Me.chkGenOrdineArtSottoscorta, "Durante i documenti di vendita Fattura o Vendita a banco, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "se sono presenti articoli in sottoscorta," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "viene proposta la generazio" &
        "ne di un documento di Ordine al cliente o al fornitore.")
        Me.chkGenOrdineArtSottoscorta.UseVisualStyleBackColor = False
        '
        'chkStampaCodiceFornitore
        '
        Me.chkStampaCodiceFornitore.AutoSize = True
        Me.chkStampaCodiceFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStampaCodiceFornitore.Enabled = False
        Me.chkStampaCodiceFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkStampaCodiceFornitore.Location = New System.Drawing.Point(470, 171)
        Me.chkStampaCodiceFornitore.Name = "chkStampaCodiceFornitore"
        Me.chkStampaCodiceFornitore.Size = New System.Drawing.Size(151, 17)
        Me.chkStampaCodiceFornitore.TabIndex = 927
        Me.chkStampaCodiceFornitore.Text = "Stampa codice Fornitore"
        Me.chkStampaCodiceFornitore.UseVisualStyleBackColor = False
        '
        'opzOrdiniNoPrz
        '
        Me.opzOrdiniNoPrz.AutoSize = True
        Me.opzOrdiniNoPrz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdiniNoPrz.Enabled = False
        Me.opzOrdiniNoPrz.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzOrdiniNoPrz.Location = New System.Drawing.Point(470, 192)
        Me.opzOrdiniNoPrz.Name = "opzOrdiniNoPrz"
        Me.opzOrdiniNoPrz.Size = New System.Drawing.Size(233, 17)
        Me.opzOrdiniNoPrz.TabIndex = 926
        Me.opzOrdiniNoPrz.Text = "Non visualizzare prezzi articoli in stampa"
        Me.opzOrdiniNoPrz.UseVisualStyleBackColor = False
        '
        'chkSalvaModifDocSenzaConferma
        '
        Me.chkSalvaModifDocSenzaConferma.AutoSize = True
        Me.chkSalvaModifDocSenzaConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSalvaModifDocSenzaConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkSalvaModifDocSenzaConferma.Location = New System.Drawing.Point(115, 108)
        Me.chkSalvaModifDocSenzaConferma.Name = "chkSalvaModifDocSenzaConferma"
        Me.chkSalvaModifDocSenzaConferma.Size = New System.Drawing.Size(331, 17)
        Me.chkSalvaModifDocSenzaConferma.TabIndex = 923
        Me.chkSalvaModifDocSenzaConferma.Text = "Salva modifiche al documento alla chiusura senza conferma"
        Me.chkSalvaModifDocSenzaConferma.UseVisualStyleBackColor = False
        '
        'opzVisColNumColli
        '
        Me.opzVisColNumColli.AutoSize = True
        Me.opzVisColNumColli.BackColor = System.Drawing.Color.Transparent
        Me.opzVisColNumColli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisColNumColli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisColNumColli.Location = New System.Drawing.Point(470, 108)
        Me.opzVisColNumColli.Name = "opzVisColNumColli"
        Me.opzVisColNumColli.Size = New System.Drawing.Size(214, 17)
        Me.opzVisColNumColli.TabIndex = 922
        Me.opzVisColNumColli.Text = "Visualizza Num. Colli nel Documento"
        Me.opzVisColNumColli.UseVisualStyleBackColor = False
        '
        'lblListinoPredef
        '
        Me.lblListinoPredef.AutoSize = True
        Me.lblListinoPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblListinoPredef.Location = New System.Drawing.Point(289, 55)
        Me.lblListinoPredef.Name = "lblListinoPredef"
        Me.lblListinoPredef.Size = New System.Drawing.Size(101, 13)
        Me.lblListinoPredef.TabIndex = 920
        Me.lblListinoPredef.Text = "Listino Predefinito"
        '
        'btnGestReparti
        '
        Me.btnGestReparti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnGestReparti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGestReparti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGestReparti.Enabled = False
        Me.btnGestReparti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGestReparti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnGestReparti.ForeColor = System.Drawing.Color.Black
        Me.btnGestReparti.Location = New System.Drawing.Point(470, 10)
        Me.btnGestReparti.Name = "btnGestReparti"
        Me.btnGestReparti.Size = New System.Drawing.Size(204, 26)
        Me.btnGestReparti.TabIndex = 919
        Me.btnGestReparti.Text = "Gestione Reparti Vendita a Banco"
        Me.btnGestReparti.UseVisualStyleBackColor = False
        '
        'pan_RegCassa
        '
        Me.pan_RegCassa.Controls.Add(Me.Label183)
        Me.pan_RegCassa.Controls.Add(Me.txtIDCassa)
        Me.pan_RegCassa.Controls.Add(Me.cmbModRegCassa)
        Me.pan_RegCassa.Controls.Add(Me.Label182)
        Me.pan_RegCassa.Controls.Add(Me.Label181)
        Me.pan_RegCassa.Controls.Add(Me.cmbPortaCom)
        Me.pan_RegCassa.Controls.Add(Me.Label29)
        Me.pan_RegCassa.Controls.Add(Me.txtCodAttivazioneECR)
        Me.pan_RegCassa.Controls.Add(Me.txtPercorsoECR)
        Me.pan_RegCassa.Controls.Add(Me.Label28)
        Me.pan_RegCassa.Controls.Add(Me.btnPathFileScontrino)
        Me.pan_RegCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.pan_RegCassa.Location = New System.Drawing.Point(3, 469)
        Me.pan_RegCassa.Name = "pan_RegCassa"
        Me.pan_RegCassa.Size = New System.Drawing.Size(719, 88)
        Me.pan_RegCassa.TabIndex = 918
        Me.pan_RegCassa.Visible = False
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(420, 3)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(106, 13)
        Me.Label183.TabIndex = 922
        Me.Label183.Text = "Identificativo Cassa"
        '
        'txtIDCassa
        '
        Me.txtIDCassa.Location = New System.Drawing.Point(417, 19)
        Me.txtIDCassa.Name = "txtIDCassa"
        Me.txtIDCassa.Size = New System.Drawing.Size(289, 22)
        Me.txtIDCassa.TabIndex = 921
        '
        'cmbModRegCassa
        '
        Me.cmbModRegCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbModRegCassa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModRegCassa.FormattingEnabled = True
        Me.cmbModRegCassa.Items.AddRange(New Object() {"", "CUSTOM", "DITRON", "EPSON", "OLIVETTI"})
        Me.cmbModRegCassa.Location = New System.Drawing.Point(6, 19)
        Me.cmbModRegCassa.Name = "cmbModRegCassa"
        Me.cmbModRegCassa.Size = New System.Drawing.Size(321, 21)
        Me.cmbModRegCassa.TabIndex = 919
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(3, 3)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(326, 13)
        Me.Label182.TabIndex = 920
        Me.Label182.Text = "Modelli Reg.Cassa (per Specifiche obbligatorie file di scambio)"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(331, 3)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(63, 13)
        Me.Label181.TabIndex = 918
        Me.Label181.Text = "Porta COM"
        '
        'cmbPortaCom
        '
        Me.cmbPortaCom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPortaCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPortaCom.FormattingEnabled = True
        Me.cmbPortaCom.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cmbPortaCom.Location = New System.Drawing.Point(333, 19)
        Me.cmbPortaCom.Name = "cmbPortaCom"
        Me.cmbPortaCom.Size = New System.Drawing.Size(69, 21)
        Me.cmbPortaCom.TabIndex = 917
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 46)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(247, 13)
        Me.Label29.TabIndex = 916
        Me.Label29.Text = "Codice di Attivazione relativo al N° di Matricola"
        '
        'txtCodAttivazioneECR
        '
        Me.txtCodAttivazioneECR.Location = New System.Drawing.Point(6, 63)
        Me.txtCodAttivazioneECR.Name = "txtCodAttivazioneECR"
        Me.txtCodAttivazioneECR.Size = New System.Drawing.Size(287, 22)
        Me.txtCodAttivazioneECR.TabIndex = 915
        '
        'txtPercorsoECR
        '
        Me.txtPercorsoECR.Location = New System.Drawing.Point(317, 63)
        Me.txtPercorsoECR.Name = "txtPercorsoECR"
        Me.txtPercorsoECR.Size = New System.Drawing.Size(357, 22)
        Me.txtPercorsoECR.TabIndex = 912
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(314, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(256, 15)
        Me.Label28.TabIndex = 914
        Me.Label28.Text = "Imposta il percorso del file dello scontrino:"
        '
        'btnPathFileScontrino
        '
        Me.btnPathFileScontrino.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPathFileScontrino.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPathFileScontrino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPathFileScontrino.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathFileScontrino.Image = My.Resources.Resources.w10_search_25px
        Me.btnPathFileScontrino.Location = New System.Drawing.Point(681, 55)
        Me.btnPathFileScontrino.Name = "btnPathFileScontrino"
        Me.btnPathFileScontrino.Size = New System.Drawing.Size(30, 30)
        Me.btnPathFileScontrino.TabIndex = 913
        Me.btnPathFileScontrino.TabStop = False
        Me.btnPathFileScontrino.UseVisualStyleBackColor = False
        '
        'chk_AggPrzAcq
        '
        Me.chk_AggPrzAcq.AutoSize = True
        Me.chk_AggPrzAcq.Checked = True
        Me.chk_AggPrzAcq.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AggPrzAcq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chk_AggPrzAcq.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chk_AggPrzAcq.Location = New System.Drawing.Point(7, 213)
        Me.chk_AggPrzAcq.Name = "chk_AggPrzAcq"
        Me.chk_AggPrzAcq.Size = New System.Drawing.Size(443, 17)
        Me.chk_AggPrzAcq.TabIndex = 917
        Me.chk_AggPrzAcq.Text = "Aggiorna il prezzo acquisto alla registrazione del documento di carico magazzino"
        Me.chk_AggPrzAcq.UseVisualStyleBackColor = True
        '
        'opzMOstraSkInteroVB
        '
        Me.opzMOstraSkInteroVB.AutoSize = True
        Me.opzMOstraSkInteroVB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMOstraSkInteroVB.Enabled = False
        Me.opzMOstraSkInteroVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzMOstraSkInteroVB.Location = New System.Drawing.Point(470, 150)
        Me.opzMOstraSkInteroVB.Name = "opzMOstraSkInteroVB"
        Me.opzMOstraSkInteroVB.Size = New System.Drawing.Size(190, 17)
        Me.opzMOstraSkInteroVB.TabIndex = 916
        Me.opzMOstraSkInteroVB.Text = "Vendita a Banco Schermo Intero"
        Me.opzMOstraSkInteroVB.UseVisualStyleBackColor = False
        Me.opzMOstraSkInteroVB.Visible = False
        '
        'lnkCancPagPredVB
        '
        Me.lnkCancPagPredVB.AutoSize = True
        Me.lnkCancPagPredVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkCancPagPredVB.Location = New System.Drawing.Point(624, 54)
        Me.lnkCancPagPredVB.Name = "lnkCancPagPredVB"
        Me.lnkCancPagPredVB.Size = New System.Drawing.Size(50, 13)
        Me.lnkCancPagPredVB.TabIndex = 915
        Me.lnkCancPagPredVB.TabStop = True
        Me.lnkCancPagPredVB.Text = "Cancella"
        '
        'btnPagPredefVB
        '
        Me.btnPagPredefVB.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPagPredefVB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagPredefVB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagPredefVB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagPredefVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnPagPredefVB.Image = CType(resources.GetObject("btnPagPredefVB.Image"), System.Drawing.Image)
        Me.btnPagPredefVB.Location = New System.Drawing.Point(681, 66)
        Me.btnPagPredefVB.Name = "btnPagPredefVB"
        Me.btnPagPredefVB.Size = New System.Drawing.Size(30, 30)
        Me.btnPagPredefVB.TabIndex = 914
        Me.btnPagPredefVB.TabStop = False
        Me.btnPagPredefVB.UseVisualStyleBackColor = False
        '
        'lblPagPredefVB
        '
        Me.lblPagPredefVB.AutoSize = True
        Me.lblPagPredefVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPagPredefVB.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblPagPredefVB.Location = New System.Drawing.Point(463, 54)
        Me.lblPagPredefVB.Name = "lblPagPredefVB"
        Me.lblPagPredefVB.Size = New System.Drawing.Size(125, 13)
        Me.lblPagPredefVB.TabIndex = 913
        Me.lblPagPredefVB.Text = "Pagamento Predefinito"
        Me.lblPagPredefVB.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbPagPredefVB
        '
        Me.cmbPagPredefVB.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbPagPredefVB.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPagPredefVB.BackColor = System.Drawing.Color.Lavender
        Me.cmbPagPredefVB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPagPredefVB.DisplayMember = "Descrizione"
        Me.cmbPagPredefVB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagPredefVB.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbPagPredefVB.FormattingEnabled = True
        Me.cmbPagPredefVB.Location = New System.Drawing.Point(466, 71)
        Me.cmbPagPredefVB.Name = "cmbPagPredefVB"
        Me.cmbPagPredefVB.Size = New System.Drawing.Size(210, 21)
        Me.cmbPagPredefVB.TabIndex = 912
        '
        'opzNascondiDataProdLotto
        '
        Me.opzNascondiDataProdLotto.AutoSize = True
        Me.opzNascondiDataProdLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNascondiDataProdLotto.Enabled = False
        Me.opzNascondiDataProdLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzNascondiDataProdLotto.Location = New System.Drawing.Point(7, 192)
        Me.opzNascondiDataProdLotto.Name = "opzNascondiDataProdLotto"
        Me.opzNascondiDataProdLotto.Size = New System.Drawing.Size(397, 17)
        Me.opzNascondiDataProdLotto.TabIndex = 899
        Me.opzNascondiDataProdLotto.Text = "(D.D.T.) Non visualizzare Data Produzione lotto nella descrizione Articolo"
        Me.opzNascondiDataProdLotto.UseVisualStyleBackColor = True
        '
        'opzNascondiDataScadLotto
        '
        Me.opzNascondiDataScadLotto.AutoSize = True
        Me.opzNascondiDataScadLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNascondiDataScadLotto.Enabled = False
        Me.opzNascondiDataScadLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzNascondiDataScadLotto.Location = New System.Drawing.Point(7, 171)
        Me.opzNascondiDataScadLotto.Name = "opzNascondiDataScadLotto"
        Me.opzNascondiDataScadLotto.Size = New System.Drawing.Size(398, 17)
        Me.opzNascondiDataScadLotto.TabIndex = 898
        Me.opzNascondiDataScadLotto.Text = "(D.D.T.) Non visualizzare Data di scadenza lotto nella descrizione Articolo"
        Me.opzNascondiDataScadLotto.UseVisualStyleBackColor = True
        '
        'pan_opzRegFattFornitore
        '
        Me.pan_opzRegFattFornitore.BackColor = System.Drawing.SystemColors.Info
        Me.pan_opzRegFattFornitore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pan_opzRegFattFornitore.Controls.Add(Me.opzPrezziEScontiAcqDaFattura)
        Me.pan_opzRegFattFornitore.Controls.Add(Me.opzPrezziEScontiAcqDaMovimenti)
        Me.pan_opzRegFattFornitore.Controls.Add(Me.opzPrezziEScontiAcqDaAnagrafica)
        Me.pan_opzRegFattFornitore.Controls.Add(Me.Label175)
        Me.pan_opzRegFattFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.pan_opzRegFattFornitore.Location = New System.Drawing.Point(7, 288)
        Me.pan_opzRegFattFornitore.Name = "pan_opzRegFattFornitore"
        Me.pan_opzRegFattFornitore.Size = New System.Drawing.Size(345, 100)
        Me.pan_opzRegFattFornitore.TabIndex = 6
        Me.pan_opzRegFattFornitore.Visible = False
        '
        'opzPrezziEScontiAcqDaFattura
        '
        Me.opzPrezziEScontiAcqDaFattura.AutoSize = True
        Me.opzPrezziEScontiAcqDaFattura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrezziEScontiAcqDaFattura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPrezziEScontiAcqDaFattura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzPrezziEScontiAcqDaFattura.Location = New System.Drawing.Point(7, 40)
        Me.opzPrezziEScontiAcqDaFattura.Name = "opzPrezziEScontiAcqDaFattura"
        Me.opzPrezziEScontiAcqDaFattura.Size = New System.Drawing.Size(306, 19)
        Me.opzPrezziEScontiAcqDaFattura.TabIndex = 722
        Me.opzPrezziEScontiAcqDaFattura.Text = "Carica prezzi e sconti dall'ultima fattura del fornitore"
        Me.opzPrezziEScontiAcqDaFattura.UseVisualStyleBackColor = True
        '
        'opzPrezziEScontiAcqDaMovimenti
        '
        Me.opzPrezziEScontiAcqDaMovimenti.AutoSize = True
        Me.opzPrezziEScontiAcqDaMovimenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrezziEScontiAcqDaMovimenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPrezziEScontiAcqDaMovimenti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzPrezziEScontiAcqDaMovimenti.Location = New System.Drawing.Point(7, 20)
        Me.opzPrezziEScontiAcqDaMovimenti.Name = "opzPrezziEScontiAcqDaMovimenti"
        Me.opzPrezziEScontiAcqDaMovimenti.Size = New System.Drawing.Size(278, 19)
        Me.opzPrezziEScontiAcqDaMovimenti.TabIndex = 720
        Me.opzPrezziEScontiAcqDaMovimenti.Text = "Carica prezzo e sconti da qualsiasi movimento"
        Me.opzPrezziEScontiAcqDaMovimenti.UseVisualStyleBackColor = True
        '
        'opzPrezziEScontiAcqDaAnagrafica
        '
        Me.opzPrezziEScontiAcqDaAnagrafica.AutoSize = True
        Me.opzPrezziEScontiAcqDaAnagrafica.Checked = True
        Me.opzPrezziEScontiAcqDaAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrezziEScontiAcqDaAnagrafica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPrezziEScontiAcqDaAnagrafica.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzPrezziEScontiAcqDaAnagrafica.Location = New System.Drawing.Point(7, 60)
        Me.opzPrezziEScontiAcqDaAnagrafica.Name = "opzPrezziEScontiAcqDaAnagrafica"
        Me.opzPrezziEScontiAcqDaAnagrafica.Size = New System.Drawing.Size(322, 34)
        Me.opzPrezziEScontiAcqDaAnagrafica.TabIndex = 721
        Me.opzPrezziEScontiAcqDaAnagrafica.TabStop = True
        Me.opzPrezziEScontiAcqDaAnagrafica.Text = "Carica ultimo prezzo acquisto da qualsiasi movimento " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e sconti dall'anagrafica" &
    " fornitore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.opzPrezziEScontiAcqDaAnagrafica.UseVisualStyleBackColor = True
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label175.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label175.Location = New System.Drawing.Point(4, 4)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(256, 13)
        Me.Label175.TabIndex = 719
        Me.Label175.Text = "Inserimento dei prezzi in registrazione fattura acquisti:"
        '
        'del_noteAggiuntive
        '
        Me.del_noteAggiuntive.AutoSize = True
        Me.del_noteAggiuntive.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.del_noteAggiuntive.Location = New System.Drawing.Point(628, 402)
        Me.del_noteAggiuntive.Name = "del_noteAggiuntive"
        Me.del_noteAggiuntive.Size = New System.Drawing.Size(50, 13)
        Me.del_noteAggiuntive.TabIndex = 753
        Me.del_noteAggiuntive.TabStop = True
        Me.del_noteAggiuntive.Text = "Cancella"
        '
        'bitNonVisTotIvatiInStampa
        '
        Me.bitNonVisTotIvatiInStampa.AutoSize = True
        Me.bitNonVisTotIvatiInStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bitNonVisTotIvatiInStampa.Enabled = False
        Me.bitNonVisTotIvatiInStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.bitNonVisTotIvatiInStampa.Location = New System.Drawing.Point(7, 150)
        Me.bitNonVisTotIvatiInStampa.Name = "bitNonVisTotIvatiInStampa"
        Me.bitNonVisTotIvatiInStampa.Size = New System.Drawing.Size(257, 17)
        Me.bitNonVisTotIvatiInStampa.TabIndex = 588
        Me.bitNonVisTotIvatiInStampa.Text = "(Prev/OrdV) Nascondi Totali Ivati nella stampa"
        Me.bitNonVisTotIvatiInStampa.UseVisualStyleBackColor = True
        '
        'btnNoteGenerali
        '
        Me.btnNoteGenerali.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNoteGenerali.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoteGenerali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNoteGenerali.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoteGenerali.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnNoteGenerali.Image = My.Resources.Resources.w10_search_25px
        Me.btnNoteGenerali.Location = New System.Drawing.Point(681, 433)
        Me.btnNoteGenerali.Name = "btnNoteGenerali"
        Me.btnNoteGenerali.Size = New System.Drawing.Size(30, 30)
        Me.btnNoteGenerali.TabIndex = 750
        Me.btnNoteGenerali.TabStop = False
        Me.btnNoteGenerali.UseVisualStyleBackColor = False
        '
        'txtNotePredefPiePagina
        '
        Me.txtNotePredefPiePagina.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNotePredefPiePagina.Location = New System.Drawing.Point(7, 418)
        Me.txtNotePredefPiePagina.Multiline = True
        Me.txtNotePredefPiePagina.Name = "txtNotePredefPiePagina"
        Me.txtNotePredefPiePagina.Size = New System.Drawing.Size(354, 45)
        Me.txtNotePredefPiePagina.TabIndex = 2
        '
        'lblInsNoteAggiuntive
        '
        Me.lblInsNoteAggiuntive.AutoSize = True
        Me.lblInsNoteAggiuntive.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblInsNoteAggiuntive.Location = New System.Drawing.Point(406, 400)
        Me.lblInsNoteAggiuntive.Name = "lblInsNoteAggiuntive"
        Me.lblInsNoteAggiuntive.Size = New System.Drawing.Size(154, 13)
        Me.lblInsNoteAggiuntive.TabIndex = 749
        Me.lblInsNoteAggiuntive.Text = "Inserimento Note aggiuntive"
        Me.lblInsNoteAggiuntive.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNoteGenPredef
        '
        Me.txtNoteGenPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNoteGenPredef.Location = New System.Drawing.Point(404, 418)
        Me.txtNoteGenPredef.Multiline = True
        Me.txtNoteGenPredef.Name = "txtNoteGenPredef"
        Me.txtNoteGenPredef.Size = New System.Drawing.Size(272, 45)
        Me.txtNoteGenPredef.TabIndex = 3
        '
        'del_piePagina
        '
        Me.del_piePagina.AutoSize = True
        Me.del_piePagina.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.del_piePagina.Location = New System.Drawing.Point(313, 402)
        Me.del_piePagina.Name = "del_piePagina"
        Me.del_piePagina.Size = New System.Drawing.Size(50, 13)
        Me.del_piePagina.TabIndex = 752
        Me.del_piePagina.TabStop = True
        Me.del_piePagina.Text = "Cancella"
        '
        'bitVisIntestazioneAzienda
        '
        Me.bitVisIntestazioneAzienda.AutoSize = True
        Me.bitVisIntestazioneAzienda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bitVisIntestazioneAzienda.Enabled = False
        Me.bitVisIntestazioneAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.bitVisIntestazioneAzienda.Location = New System.Drawing.Point(7, 129)
        Me.bitVisIntestazioneAzienda.Name = "bitVisIntestazioneAzienda"
        Me.bitVisIntestazioneAzienda.Size = New System.Drawing.Size(313, 17)
        Me.bitVisIntestazioneAzienda.TabIndex = 587
        Me.bitVisIntestazioneAzienda.Text = "(Prev/OrdV) Nascondi intestazione Azienda nella stampa"
        Me.bitVisIntestazioneAzienda.UseVisualStyleBackColor = True
        '
        'cmbListinoPredef
        '
        Me.cmbListinoPredef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbListinoPredef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbListinoPredef.BackColor = System.Drawing.Color.Lavender
        Me.cmbListinoPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListinoPredef.DisplayMember = "Descrizione"
        Me.cmbListinoPredef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListinoPredef.Enabled = False
        Me.cmbListinoPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbListinoPredef.FormattingEnabled = True
        Me.cmbListinoPredef.Location = New System.Drawing.Point(272, 71)
        Me.cmbListinoPredef.Name = "cmbListinoPredef"
        Me.cmbListinoPredef.Size = New System.Drawing.Size(181, 21)
        Me.cmbListinoPredef.TabIndex = 626
        Me.cmbListinoPredef.Visible = False
        '
        'btnNotePièDiPagina
        '
        Me.btnNotePièDiPagina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotePièDiPagina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotePièDiPagina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotePièDiPagina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotePièDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnNotePièDiPagina.Image = My.Resources.Resources.w10_search_25px
        Me.btnNotePièDiPagina.Location = New System.Drawing.Point(367, 433)
        Me.btnNotePièDiPagina.Name = "btnNotePièDiPagina"
        Me.btnNotePièDiPagina.Size = New System.Drawing.Size(30, 30)
        Me.btnNotePièDiPagina.TabIndex = 747
        Me.btnNotePièDiPagina.TabStop = False
        Me.btnNotePièDiPagina.UseVisualStyleBackColor = False
        '
        'opzAttivaListinoPredFatt
        '
        Me.opzAttivaListinoPredFatt.AutoSize = True
        Me.opzAttivaListinoPredFatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAttivaListinoPredFatt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAttivaListinoPredFatt.Location = New System.Drawing.Point(272, 54)
        Me.opzAttivaListinoPredFatt.Name = "opzAttivaListinoPredFatt"
        Me.opzAttivaListinoPredFatt.Size = New System.Drawing.Size(15, 14)
        Me.opzAttivaListinoPredFatt.TabIndex = 622
        Me.opzAttivaListinoPredFatt.UseVisualStyleBackColor = True
        Me.opzAttivaListinoPredFatt.Visible = False
        '
        'opzVisPrzIvati
        '
        Me.opzVisPrzIvati.AutoSize = True
        Me.opzVisPrzIvati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisPrzIvati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisPrzIvati.Location = New System.Drawing.Point(7, 108)
        Me.opzVisPrzIvati.Name = "opzVisPrzIvati"
        Me.opzVisPrzIvati.Size = New System.Drawing.Size(79, 17)
        Me.opzVisPrzIvati.TabIndex = 609
        Me.opzVisPrzIvati.Text = "Prezzi Ivati"
        Me.opzVisPrzIvati.UseVisualStyleBackColor = False
        '
        'lblInsNotePiePagina
        '
        Me.lblInsNotePiePagina.AutoSize = True
        Me.lblInsNotePiePagina.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblInsNotePiePagina.Location = New System.Drawing.Point(10, 400)
        Me.lblInsNotePiePagina.Name = "lblInsNotePiePagina"
        Me.lblInsNotePiePagina.Size = New System.Drawing.Size(176, 13)
        Me.lblInsNotePiePagina.TabIndex = 746
        Me.lblInsNotePiePagina.Text = "Inserimento Note a piè di pagina"
        Me.lblInsNotePiePagina.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNumFattPA
        '
        Me.txtNumFattPA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumFattPA.Location = New System.Drawing.Point(138, 71)
        Me.txtNumFattPA.Name = "txtNumFattPA"
        Me.txtNumFattPA.ReadOnly = True
        Me.txtNumFattPA.Size = New System.Drawing.Size(86, 22)
        Me.txtNumFattPA.TabIndex = 619
        Me.txtNumFattPA.Visible = False
        '
        'btnNUmFattPA
        '
        Me.btnNUmFattPA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNUmFattPA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNUmFattPA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNUmFattPA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNUmFattPA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnNUmFattPA.Image = My.Resources.Resources.w10_search_25px
        Me.btnNUmFattPA.Location = New System.Drawing.Point(228, 67)
        Me.btnNUmFattPA.Name = "btnNUmFattPA"
        Me.btnNUmFattPA.Size = New System.Drawing.Size(30, 30)
        Me.btnNUmFattPA.TabIndex = 618
        Me.btnNUmFattPA.TabStop = False
        Me.btnNUmFattPA.UseVisualStyleBackColor = False
        Me.btnNUmFattPA.Visible = False
        '
        'lblNUmFattPA
        '
        Me.lblNUmFattPA.AutoSize = True
        Me.lblNUmFattPA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNUmFattPA.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNUmFattPA.Location = New System.Drawing.Point(138, 55)
        Me.lblNUmFattPA.Name = "lblNUmFattPA"
        Me.lblNUmFattPA.Size = New System.Drawing.Size(89, 13)
        Me.lblNUmFattPA.TabIndex = 617
        Me.lblNUmFattPA.Text = "Num. Fatt. Elett."
        Me.lblNUmFattPA.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblNUmFattPA.Visible = False
        '
        'btnNumerazDoc
        '
        Me.btnNumerazDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNumerazDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNumerazDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumerazDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNumerazDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnNumerazDoc.Image = My.Resources.Resources.w10_search_25px
        Me.btnNumerazDoc.Location = New System.Drawing.Point(99, 66)
        Me.btnNumerazDoc.Name = "btnNumerazDoc"
        Me.btnNumerazDoc.Size = New System.Drawing.Size(30, 30)
        Me.btnNumerazDoc.TabIndex = 608
        Me.btnNumerazDoc.TabStop = False
        Me.btnNumerazDoc.UseVisualStyleBackColor = False
        '
        'cmbNr2
        '
        Me.cmbNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNr2.DisplayMember = "IDNumSec"
        Me.cmbNr2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNr2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNr2.FormattingEnabled = True
        Me.cmbNr2.Location = New System.Drawing.Point(7, 71)
        Me.cmbNr2.Name = "cmbNr2"
        Me.cmbNr2.Size = New System.Drawing.Size(86, 21)
        Me.cmbNr2.TabIndex = 588
        Me.cmbNr2.ValueMember = "IDNumSec"
        '
        'lblNumPredef
        '
        Me.lblNumPredef.AutoSize = True
        Me.lblNumPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumPredef.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNumPredef.Location = New System.Drawing.Point(6, 55)
        Me.lblNumPredef.Name = "lblNumPredef"
        Me.lblNumPredef.Size = New System.Drawing.Size(94, 13)
        Me.lblNumPredef.TabIndex = 589
        Me.lblNumPredef.Text = "Numeraz. Predef."
        Me.lblNumPredef.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TabParStampa
        '
        Me.TabParStampa.BackColor = System.Drawing.SystemColors.Control
        Me.TabParStampa.Controls.Add(Me.btnDelLogoPiePagina)
        Me.TabParStampa.Controls.Add(Me.btnLogoPiePagina)
        Me.TabParStampa.Controls.Add(Me.FattAccEN)
        Me.TabParStampa.Controls.Add(Me.Label100)
        Me.TabParStampa.Controls.Add(Me.lblAvvisoTipoReport)
        Me.TabParStampa.Controls.Add(Me.opzStampaCodiceCliente)
        Me.TabParStampa.Controls.Add(Me.opzReportPredef)
        Me.TabParStampa.Controls.Add(Me.opzReportFattAccPA)
        Me.TabParStampa.Controls.Add(Me.opzReportPredefColCategoria)
        Me.TabParStampa.Controls.Add(Me.chkStampaDestinazione)
        Me.TabParStampa.Controls.Add(Me.frecciaMod1)
        Me.TabParStampa.Controls.Add(Me.opzReportConNoteEstese)
        Me.TabParStampa.Controls.Add(Me.frecciaMod2)
        Me.TabParStampa.Controls.Add(Me.txtRowsEnter)
        Me.TabParStampa.Controls.Add(Me.opzStampaRatePagInFatt)
        Me.TabParStampa.Controls.Add(Me.opzPreventiviVenditaMod4)
        Me.TabParStampa.Controls.Add(Me.opzModReport4)
        Me.TabParStampa.Controls.Add(Me.opzOrdiniVenditaMod4)
        Me.TabParStampa.Controls.Add(Me.frecciaMod4)
        Me.TabParStampa.Controls.Add(Me.opzStampaCodiceAgente)
        Me.TabParStampa.Controls.Add(Me.opzDDTMod4)
        Me.TabParStampa.Controls.Add(Me.lblInfoLogopiePagina)
        Me.TabParStampa.Controls.Add(Me.txtPathLogoPiePagina)
        Me.TabParStampa.Controls.Add(Me.imgLogoPieModRep4)
        Me.TabParStampa.Location = New System.Drawing.Point(4, 22)
        Me.TabParStampa.Name = "TabParStampa"
        Me.TabParStampa.Padding = New System.Windows.Forms.Padding(3)
        Me.TabParStampa.Size = New System.Drawing.Size(960, 577)
        Me.TabParStampa.TabIndex = 1
        Me.TabParStampa.Text = "Parametri di stampa"
        '
        'btnDelLogoPiePagina
        '
        Me.btnDelLogoPiePagina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelLogoPiePagina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelLogoPiePagina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelLogoPiePagina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelLogoPiePagina.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnDelLogoPiePagina.ForeColor = System.Drawing.Color.Black
        Me.btnDelLogoPiePagina.Image = My.Resources.Resources.w10_del_logo_waste_16px1
        Me.btnDelLogoPiePagina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelLogoPiePagina.Location = New System.Drawing.Point(524, 428)
        Me.btnDelLogoPiePagina.Name = "btnDelLogoPiePagina"
        Me.btnDelLogoPiePagina.Size = New System.Drawing.Size(72, 26)
        Me.btnDelLogoPiePagina.TabIndex = 910
        Me.btnDelLogoPiePagina.TabStop = False
        Me.btnDelLogoPiePagina.Text = "Elimina"
        Me.btnDelLogoPiePagina.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnDelLogoPiePagina.UseVisualStyleBackColor = False
        Me.btnDelLogoPiePagina.Visible = False
        '
        'btnLogoPiePagina
        '
        Me.btnLogoPiePagina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLogoPiePagina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLogoPiePagina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLogoPiePagina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogoPiePagina.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnLogoPiePagina.ForeColor = System.Drawing.Color.Black
        Me.btnLogoPiePagina.Image = My.Resources.Resources.w10_logo_add_16px1
        Me.btnLogoPiePagina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogoPiePagina.Location = New System.Drawing.Point(415, 428)
        Me.btnLogoPiePagina.Name = "btnLogoPiePagina"
        Me.btnLogoPiePagina.Size = New System.Drawing.Size(103, 26)
        Me.btnLogoPiePagina.TabIndex = 909
        Me.btnLogoPiePagina.TabStop = False
        Me.btnLogoPiePagina.Text = "Carica Logo"
        Me.btnLogoPiePagina.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnLogoPiePagina.UseVisualStyleBackColor = False
        Me.btnLogoPiePagina.Visible = False
        '
        'FattAccEN
        '
        Me.FattAccEN.AutoSize = True
        Me.FattAccEN.BackColor = System.Drawing.Color.Transparent
        Me.FattAccEN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FattAccEN.Location = New System.Drawing.Point(13, 158)
        Me.FattAccEN.Name = "FattAccEN"
        Me.FattAccEN.Size = New System.Drawing.Size(139, 17)
        Me.FattAccEN.TabIndex = 902
        Me.FattAccEN.Text = "Fattura Acc. in inglese"
        Me.FattAccEN.UseVisualStyleBackColor = False
        Me.FattAccEN.Visible = False
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label100.Location = New System.Drawing.Point(9, 14)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(233, 16)
        Me.Label100.TabIndex = 726
        Me.Label100.Text = "Impostazione Modello Stampa Fatture"
        '
        'lblAvvisoTipoReport
        '
        Me.lblAvvisoTipoReport.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvvisoTipoReport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvvisoTipoReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvvisoTipoReport.ForeColor = System.Drawing.Color.Maroon
        Me.lblAvvisoTipoReport.Location = New System.Drawing.Point(105, 47)
        Me.lblAvvisoTipoReport.Name = "lblAvvisoTipoReport"
        Me.lblAvvisoTipoReport.Size = New System.Drawing.Size(632, 77)
        Me.lblAvvisoTipoReport.TabIndex = 729
        Me.lblAvvisoTipoReport.Text = "Info Report di Stampa"
        '
        'opzStampaCodiceCliente
        '
        Me.opzStampaCodiceCliente.AutoSize = True
        Me.opzStampaCodiceCliente.BackColor = System.Drawing.Color.Transparent
        Me.opzStampaCodiceCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaCodiceCliente.Location = New System.Drawing.Point(13, 275)
        Me.opzStampaCodiceCliente.Name = "opzStampaCodiceCliente"
        Me.opzStampaCodiceCliente.Size = New System.Drawing.Size(130, 17)
        Me.opzStampaCodiceCliente.TabIndex = 901

    End Sub

End Class
