Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.pannelloInsRapido.Controls.Add(Me.txtPrezzo)
        Me.pannelloInsRapido.Controls.Add(Me.txtPrezzoIvato)
        Me.pannelloInsRapido.Location = New System.Drawing.Point(6, 52)
        Me.pannelloInsRapido.Name = "pannelloInsRapido"
        Me.pannelloInsRapido.Size = New System.Drawing.Size(1075, 58)
        Me.pannelloInsRapido.TabIndex = 71
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(8, 39)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(110, 15)
        Me.Label101.TabIndex = 909
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgArticolo
        '
        Me.btnApriDlgArticolo.BackColor = System.Drawing.Color.LightGray
        Me.btnApriDlgArticolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgArticolo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgArticolo.Location = New System.Drawing.Point(623, 18)
        Me.btnApriDlgArticolo.Name = "btnApriDlgArticolo"
        Me.btnApriDlgArticolo.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgArticolo.TabIndex = 720
        Me.btnApriDlgArticolo.Text = "v"
        Me.btnApriDlgArticolo.UseVisualStyleBackColor = False
        '
        'txtDescrArticolo
        '
        Me.txtDescrArticolo.BackColor = System.Drawing.Color.White
        Me.txtDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrArticolo.Location = New System.Drawing.Point(296, 18)
        Me.txtDescrArticolo.Name = "txtDescrArticolo"
        Me.txtDescrArticolo.ReadOnly = True
        Me.txtDescrArticolo.Size = New System.Drawing.Size(346, 22)
        Me.txtDescrArticolo.TabIndex = 7
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarcode.Location = New System.Drawing.Point(121, 18)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(169, 22)
        Me.txtBarcode.TabIndex = 6
        '
        'txtFocusSu
        '
        Me.txtFocusSu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtFocusSu.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFocusSu.Location = New System.Drawing.Point(446, 2)
        Me.txtFocusSu.Name = "txtFocusSu"
        Me.txtFocusSu.Size = New System.Drawing.Size(28, 22)
        Me.txtFocusSu.TabIndex = 600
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
        Me.txtPrz4Dec.Location = New System.Drawing.Point(476, 1)
        Me.txtPrz4Dec.Name = "txtPrz4Dec"
        Me.txtPrz4Dec.Size = New System.Drawing.Size(22, 22)
        Me.txtPrz4Dec.TabIndex = 599
        Me.txtPrz4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrz4Dec.Visible = False
        '
        'lblMsgBarcode
        '
        Me.lblMsgBarcode.AutoSize = True
        Me.lblMsgBarcode.BackColor = System.Drawing.Color.Yellow
        Me.lblMsgBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgBarcode.ForeColor = System.Drawing.Color.Red
        Me.lblMsgBarcode.Location = New System.Drawing.Point(133, 41)
        Me.lblMsgBarcode.Name = "lblMsgBarcode"
        Me.lblMsgBarcode.Size = New System.Drawing.Size(146, 13)
        Me.lblMsgBarcode.TabIndex = 598
        Me.lblMsgBarcode.Text = "Codice a barre inesistente!!"
        Me.lblMsgBarcode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMsgBarcode.Visible = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIDArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDArticolo.Location = New System.Drawing.Point(408, 1)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(39, 22)
        Me.txtIDArticolo.TabIndex = 596
        Me.txtIDArticolo.TabStop = False
        Me.txtIDArticolo.Visible = False
        '
        'lblPrezzo
        '
        Me.lblPrezzo.AutoSize = True
        Me.lblPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrezzo.ForeColor = System.Drawing.Color.Black
        Me.lblPrezzo.Location = New System.Drawing.Point(701, 4)
        Me.lblPrezzo.Name = "lblPrezzo"
        Me.lblPrezzo.Size = New System.Drawing.Size(40, 13)
        Me.lblPrezzo.TabIndex = 500
        Me.lblPrezzo.Text = "Prezzo"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(646, 4)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 13)
        Me.Label69.TabIndex = 498
        Me.Label69.Text = "Quantità"
        '
        'txtQta
        '
        Me.txtQta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQta.Location = New System.Drawing.Point(646, 18)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Size = New System.Drawing.Size(51, 22)
        Me.txtQta.TabIndex = 8
        Me.txtQta.Text = "1"
        Me.txtQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(296, 4)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(109, 13)
        Me.Label68.TabIndex = 496
        Me.Label68.Text = "Descrizione Articolo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(12, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 463
        Me.Label13.Text = "Codice Articolo"
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiAlDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiAlDoc.Image = My.Resources.Resources.w10_add_receipt_25px
        Me.btnAggiungiAlDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(948, 11)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(120, 36)
        Me.btnAggiungiAlDoc.TabIndex = 12
        Me.btnAggiungiAlDoc.Text = "Aggiungi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al doc."
        Me.btnAggiungiAlDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArticolo.Location = New System.Drawing.Point(8, 18)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(110, 22)
        Me.txtCodArticolo.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(776, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 13)
        Me.Label5.TabIndex = 459
        Me.Label5.Text = "Magazzino di riferimento"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(124, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 458
        Me.Label12.Text = "Codice a Barre"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(777, 19)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(165, 21)
        Me.cmbMagazzino.TabIndex = 10
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo.Location = New System.Drawing.Point(702, 18)
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(70, 22)
        Me.txtPrezzo.TabIndex = 9
        Me.txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrezzoIvato
        '
        Me.txtPrezzoIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzoIvato.Location = New System.Drawing.Point(702, 18)
        Me.txtPrezzoIvato.Name = "txtPrezzoIvato"
        Me.txtPrezzoIvato.Size = New System.Drawing.Size(70, 22)
        Me.txtPrezzoIvato.TabIndex = 9
        Me.txtPrezzoIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPage2.Controls.Add(Me.Panel11)
        Me.TabPage2.Controls.Add(Me.Panel8)
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1087, 113)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " Spese, Sconti su Totale"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel11.Controls.Add(Me.txtInsScInRighe)
        Me.Panel11.Controls.Add(Me.Label1)
        Me.Panel11.Controls.Add(Me.btnSelSconto)
        Me.Panel11.Controls.Add(Me.Label63)
        Me.Panel11.Controls.Add(Me.cmbSelSconto)
        Me.Panel11.Controls.Add(Me.Label126)
        Me.Panel11.Location = New System.Drawing.Point(725, 6)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(356, 100)
        Me.Panel11.TabIndex = 621
        '
        'txtInsScInRighe
        '
        Me.txtInsScInRighe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsScInRighe.Location = New System.Drawing.Point(152, 53)
        Me.txtInsScInRighe.Name = "txtInsScInRighe"
        Me.txtInsScInRighe.Size = New System.Drawing.Size(51, 25)
        Me.txtInsScInRighe.TabIndex = 630
        Me.txtInsScInRighe.Text = "0,0"
        Me.txtInsScInRighe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(206, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 21)
        Me.Label1.TabIndex = 631
        Me.Label1.Text = "%"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSelSconto
        '
        Me.btnSelSconto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelSconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelSconto.Image = My.Resources.Resources.w10_deposit_32px
        Me.btnSelSconto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelSconto.Location = New System.Drawing.Point(235, 47)
        Me.btnSelSconto.Name = "btnSelSconto"
        Me.btnSelSconto.Size = New System.Drawing.Size(99, 37)
        Me.btnSelSconto.TabIndex = 629
        Me.btnSelSconto.Text = "Applica"
        Me.btnSelSconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelSconto.UseVisualStyleBackColor = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(25, 39)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 13)
        Me.Label63.TabIndex = 628
        Me.Label63.Text = "Seleziona"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbSelSconto
        '
        Me.cmbSelSconto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelSconto.FormattingEnabled = True
        Me.cmbSelSconto.Items.AddRange(New Object() {"Sconto 1", "Sconto 2", "Sconto 3", "Sconto 4", "Sconto 5"})
        Me.cmbSelSconto.Location = New System.Drawing.Point(25, 55)
        Me.cmbSelSconto.Name = "cmbSelSconto"
        Me.cmbSelSconto.Size = New System.Drawing.Size(121, 21)
        Me.cmbSelSconto.TabIndex = 627
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label126.Location = New System.Drawing.Point(25, 6)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(306, 17)
        Me.Label126.TabIndex = 626
        Me.Label126.Text = "Sconto applicato su tutte le righe del documento"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Controls.Add(Me.Label48)
        Me.Panel8.Controls.Add(Me.txtScontoTot)
        Me.Panel8.Location = New System.Drawing.Point(440, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(279, 100)
        Me.Panel8.TabIndex = 620
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label29.Location = New System.Drawing.Point(7, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(265, 17)
        Me.Label29.TabIndex = 513
        Me.Label29.Text = "Sconto applicato sul totale del documento"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(204, 52)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 21)
        Me.Label48.TabIndex = 444
        Me.Label48.Text = "%"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtScontoTot
        '
        Me.txtScontoTot.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScontoTot.Location = New System.Drawing.Point(77, 50)
        Me.txtScontoTot.Name = "txtScontoTot"
        Me.txtScontoTot.Size = New System.Drawing.Size(124, 25)
        Me.txtScontoTot.TabIndex = 4
        Me.txtScontoTot.Text = "0,0"
        Me.txtScontoTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.txtIdSpesa)
        Me.Panel7.Controls.Add(Me.lblSpesapredefinita)
        Me.Panel7.Controls.Add(Me.lmk_AnnullaSpesaAggintiva)
        Me.Panel7.Controls.Add(Me.txtImpostaSpesa)
        Me.Panel7.Controls.Add(Me.btnSpese)
        Me.Panel7.Controls.Add(Me.Label128)
        Me.Panel7.Controls.Add(Me.Label130)
        Me.Panel7.Controls.Add(Me.txtImportoSpese)
        Me.Panel7.Controls.Add(Me.txtSpesa)
        Me.Panel7.Controls.Add(Me.txtAliqIvaSpesa)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Location = New System.Drawing.Point(7, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(427, 100)
        Me.Panel7.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(235, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 613
        Me.Label8.Text = "Imposta"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIdSpesa
        '
        Me.txtIdSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdSpesa.Location = New System.Drawing.Point(105, 4)
        Me.txtIdSpesa.Name = "txtIdSpesa"
        Me.txtIdSpesa.Size = New System.Drawing.Size(26, 22)
        Me.txtIdSpesa.TabIndex = 613
        Me.txtIdSpesa.TabStop = False
        Me.txtIdSpesa.Visible = False
        '
        'lblSpesapredefinita
        '
        Me.lblSpesapredefinita.AutoSize = True
        Me.lblSpesapredefinita.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpesapredefinita.Location = New System.Drawing.Point(167, 10)
        Me.lblSpesapredefinita.Name = "lblSpesapredefinita"
        Me.lblSpesapredefinita.Size = New System.Drawing.Size(138, 13)
        Me.lblSpesapredefinita.TabIndex = 612
        Me.lblSpesapredefinita.TabStop = True
        Me.lblSpesapredefinita.Text = "Imposta come predefinita"
        '
        'lmk_AnnullaSpesaAggintiva
        '
        Me.lmk_AnnullaSpesaAggintiva.AutoSize = True
        Me.lmk_AnnullaSpesaAggintiva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmk_AnnullaSpesaAggintiva.Location = New System.Drawing.Point(338, 10)
        Me.lmk_AnnullaSpesaAggintiva.Name = "lmk_AnnullaSpesaAggintiva"
        Me.lmk_AnnullaSpesaAggintiva.Size = New System.Drawing.Size(47, 13)
        Me.lmk_AnnullaSpesaAggintiva.TabIndex = 586
        Me.lmk_AnnullaSpesaAggintiva.TabStop = True
        Me.lmk_AnnullaSpesaAggintiva.Text = "Annulla"
        '
        'txtImpostaSpesa
        '
        Me.txtImpostaSpesa.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtImpostaSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtImpostaSpesa.Location = New System.Drawing.Point(235, 73)
        Me.txtImpostaSpesa.Name = "txtImpostaSpesa"
        Me.txtImpostaSpesa.ReadOnly = True
        Me.txtImpostaSpesa.Size = New System.Drawing.Size(94, 22)
        Me.txtImpostaSpesa.TabIndex = 3
        Me.txtImpostaSpesa.Text = "0,00"
        Me.txtImpostaSpesa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSpese
        '
        Me.btnSpese.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSpese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSpese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSpese.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpese.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpese.Image = My.Resources.Resources.w10_search_25px
        Me.btnSpese.Location = New System.Drawing.Point(390, 22)
        Me.btnSpese.Name = "btnSpese"
        Me.btnSpese.Size = New System.Drawing.Size(30, 30)
        Me.btnSpese.TabIndex = 510
        Me.btnSpese.TabStop = False
        Me.btnSpese.UseVisualStyleBackColor = False
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(132, 57)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(101, 13)
        Me.Label128.TabIndex = 514
        Me.Label128.Text = "Aliquota Iva Spesa"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(3, 57)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(123, 13)
        Me.Label130.TabIndex = 512
        Me.Label130.Text = "Importo Spese Iva escl."
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtImportoSpese
        '
        Me.txtImportoSpese.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoSpese.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtImportoSpese.Location = New System.Drawing.Point(3, 73)
        Me.txtImportoSpese.Name = "txtImportoSpese"
        Me.txtImportoSpese.Size = New System.Drawing.Size(124, 22)
        Me.txtImportoSpese.TabIndex = 1
        Me.txtImportoSpese.Text = "0,00"
        Me.txtImportoSpese.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSpesa
        '
        Me.txtSpesa.AcceptsReturn = True
        Me.txtSpesa.AcceptsTab = True
        Me.txtSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpesa.Location = New System.Drawing.Point(3, 27)
        Me.txtSpesa.Name = "txtSpesa"
        Me.txtSpesa.ReadOnly = True
        Me.txtSpesa.Size = New System.Drawing.Size(382, 22)
        Me.txtSpesa.TabIndex = 0
        '
        'txtAliqIvaSpesa
        '
        Me.txtAliqIvaSpesa.BackColor = System.Drawing.SystemColors.Window
        Me.txtAliqIvaSpesa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtAliqIvaSpesa.Location = New System.Drawing.Point(132, 73)
        Me.txtAliqIvaSpesa.Name = "txtAliqIvaSpesa"
        Me.txtAliqIvaSpesa.Size = New System.Drawing.Size(98, 22)
        Me.txtAliqIvaSpesa.TabIndex = 2
        Me.txtAliqIvaSpesa.Text = "0,00"
        Me.txtAliqIvaSpesa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(5, 10)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 511
        Me.Label38.Text = "Spese Aggiuntive"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1087, 113)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = " Rit Acconto..."
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox12.Controls.Add(Me.btnRicalcolaRitenuta)
        Me.GroupBox12.Controls.Add(Me.Label10)
        Me.GroupBox12.Controls.Add(Me.opzRitenutaAcconto)
        Me.GroupBox12.Controls.Add(Me.Label9)
        Me.GroupBox12.Controls.Add(Me.txtPercRitAcconto)
        Me.GroupBox12.Controls.Add(Me.Label67)
        Me.GroupBox12.Controls.Add(Me.Label66)
        Me.GroupBox12.Controls.Add(Me.txtPercRitAccSuImp)
        Me.GroupBox12.Location = New System.Drawing.Point(17, 11)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(1053, 93)
        Me.GroupBox12.TabIndex = 507
        Me.GroupBox12.TabStop = False
        '
        'btnRicalcolaRitenuta
        '
        Me.btnRicalcolaRitenuta.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRicalcolaRitenuta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicalcolaRitenuta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRicalcolaRitenuta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRicalcolaRitenuta.Image = My.Resources.Resources.w10_estimate_32px
        Me.btnRicalcolaRitenuta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRicalcolaRitenuta.Location = New System.Drawing.Point(404, 35)
        Me.btnRicalcolaRitenuta.Name = "btnRicalcolaRitenuta"
        Me.btnRicalcolaRitenuta.Size = New System.Drawing.Size(110, 33)
        Me.btnRicalcolaRitenuta.TabIndex = 510
        Me.btnRicalcolaRitenuta.Text = "Ricalcola"
        Me.btnRicalcolaRitenuta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRicalcolaRitenuta.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(227, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 506
        Me.Label10.Text = "sul"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'opzRitenutaAcconto
        '
        Me.opzRitenutaAcconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzRitenutaAcconto.AutoSize = True
        Me.opzRitenutaAcconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRitenutaAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzRitenutaAcconto.Location = New System.Drawing.Point(20, 15)
        Me.opzRitenutaAcconto.Name = "opzRitenutaAcconto"
        Me.opzRitenutaAcconto.Size = New System.Drawing.Size(286, 17)
        Me.opzRitenutaAcconto.TabIndex = 14
        Me.opzRitenutaAcconto.Text = "Ritenuta d'acconto (da attivare nelle singole righe)"
        Me.opzRitenutaAcconto.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(39, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 13)
        Me.Label9.TabIndex = 505
        Me.Label9.Text = "Rit.Acconto del"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPercRitAcconto
        '
        Me.txtPercRitAcconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPercRitAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercRitAcconto.Location = New System.Drawing.Point(126, 43)
        Me.txtPercRitAcconto.Name = "txtPercRitAcconto"
        Me.txtPercRitAcconto.Size = New System.Drawing.Size(68, 22)
        Me.txtPercRitAcconto.TabIndex = 501
        Me.txtPercRitAcconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label67
        '
        Me.Label67.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(322, 48)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(74, 13)
        Me.Label67.TabIndex = 504
        Me.Label67.Text = "% imponibile"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(194, 48)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(16, 13)
        Me.Label66.TabIndex = 503
        Me.Label66.Text = "%"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPercRitAccSuImp
        '
        Me.txtPercRitAccSuImp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPercRitAccSuImp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercRitAccSuImp.Location = New System.Drawing.Point(251, 43)
        Me.txtPercRitAccSuImp.Name = "txtPercRitAccSuImp"
        Me.txtPercRitAccSuImp.Size = New System.Drawing.Size(68, 22)
        Me.txtPercRitAccSuImp.TabIndex = 502
        Me.txtPercRitAccSuImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabIntestazione
        '
        Me.TabIntestazione.BackColor = System.Drawing.Color.GhostWhite
        Me.TabIntestazione.Controls.Add(Me.SplitContainer1)
        Me.TabIntestazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabIntestazione.Location = New System.Drawing.Point(4, 22)
        Me.TabIntestazione.Name = "TabIntestazione"
        Me.TabIntestazione.Padding = New System.Windows.Forms.Padding(3)
        Me.TabIntestazione.Size = New System.Drawing.Size(1098, 491)
        Me.TabIntestazione.TabIndex = 1
        Me.TabIntestazione.Text = "Intestazione"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 7)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnInfoSoggettoEstero)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnAggiornaDatiAnagrafici)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label37)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtPEC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCodiceDestinatario)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCodNazione_Committente)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label99)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lnkApriSkDestinatario)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pan_AggiornaDatiAnagrafici)
        Me.SplitContainer1.Panel1.Controls.Add(Me.opzIvaSospesa)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnNazioneD)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbNazione_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCittà_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnComuneD1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label55)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LinkRicavaCF)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label58)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCF_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label57)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtPIVA_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label56)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label53)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label54)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtProvincia_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCap_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label52)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtIndirizzo_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label51)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtRagSoc_D)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label50)
        Me.SplitContainer1.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label132)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCodNominativoCommittente)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label95)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LinkAltriIndirizzi)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtIDNominativoAssociatoAlDoc)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNazioneD2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbNazione_D2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCittà_D2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.panNOminativiAsociati)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnComuneD2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LinkUgualeAlDestinatario)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label64)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label65)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblTipologiaNominativo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label60)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtProvincia_D2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCap_D2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtIDTipologiaSoggetto)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label61)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label49)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtIndirizzo_D2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtRagSociale_D2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTipoContatto)
        Me.SplitContainer1.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainer1.Size = New System.Drawing.Size(1091, 476)
        Me.SplitContainer1.SplitterDistance = 543
        Me.SplitContainer1.TabIndex = 1
        '
        'btnInfoSoggettoEstero
        '
        Me.btnInfoSoggettoEstero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInfoSoggettoEstero.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInfoSoggettoEstero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfoSoggettoEstero.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfoSoggettoEstero.ForeColor = System.Drawing.Color.Blue
        Me.btnInfoSoggettoEstero.Image = My.Resources.Resources.help30x30
        Me.btnInfoSoggettoEstero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInfoSoggettoEstero.Location = New System.Drawing.Point(434, 427)
        Me.btnInfoSoggettoEstero.Name = "btnInfoSoggettoEstero"
        Me.btnInfoSoggettoEstero.Size = New System.Drawing.Size(96, 37)
        Me.btnInfoSoggettoEstero.TabIndex = 772
        Me.btnInfoSoggettoEstero.Text = "Soggetto Estero"
        Me.btnInfoSoggettoEstero.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInfoSoggettoEstero.UseVisualStyleBackColor = False
        '
        'btnAggiornaDatiAnagrafici
        '
        Me.btnAggiornaDatiAnagrafici.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiornaDatiAnagrafici.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiornaDatiAnagrafici.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiornaDatiAnagrafici.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiornaDatiAnagrafici.ForeColor = System.Drawing.Color.Black
        Me.btnAggiornaDatiAnagrafici.Image = My.Resources.Resources.w10_save_32px
        Me.btnAggiornaDatiAnagrafici.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiornaDatiAnagrafici.Location = New System.Drawing.Point(10, 366)
        Me.btnAggiornaDatiAnagrafici.Name = "btnAggiornaDatiAnagrafici"
        Me.btnAggiornaDatiAnagrafici.Size = New System.Drawing.Size(145, 49)
        Me.btnAggiornaDatiAnagrafici.TabIndex = 742
        Me.btnAggiornaDatiAnagrafici.Text = "Aggiorna dati Anagrafici"
        Me.btnAggiornaDatiAnagrafici.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiornaDatiAnagrafici.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(167, 309)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 15)
        Me.Label37.TabIndex = 741
        Me.Label37.Text = "PEC"
        '
        'txtPEC
        '
        Me.txtPEC.AcceptsReturn = True
        Me.txtPEC.AcceptsTab = True
        Me.txtPEC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPEC.Location = New System.Drawing.Point(165, 326)
        Me.txtPEC.MaxLength = 200
        Me.txtPEC.Name = "txtPEC"
        Me.txtPEC.Size = New System.Drawing.Size(327, 23)
        Me.txtPEC.TabIndex = 10
        '
        'txtCodiceDestinatario
        '
        Me.txtCodiceDestinatario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodiceDestinatario.Location = New System.Drawing.Point(10, 326)
        Me.txtCodiceDestinatario.MaxLength = 7
        Me.txtCodiceDestinatario.Name = "txtCodiceDestinatario"
        Me.txtCodiceDestinatario.Size = New System.Drawing.Size(149, 23)
        Me.txtCodiceDestinatario.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 309)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(109, 15)
        Me.Label15.TabIndex = 714
        Me.Label15.Text = "Codice destinatario"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodNazione_Committente
        '
        Me.txtCodNazione_Committente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodNazione_Committente.Location = New System.Drawing.Point(423, 217)
        Me.txtCodNazione_Committente.MaxLength = 2
        Me.txtCodNazione_Committente.Name = "txtCodNazione_Committente"
        Me.txtCodNazione_Committente.Size = New System.Drawing.Size(69, 23)
        Me.txtCodNazione_Committente.TabIndex = 6
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(426, 198)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(62, 15)
        Me.Label99.TabIndex = 712
        Me.Label99.Text = "Cod. Stato"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkApriSkDestinatario
        '
        Me.lnkApriSkDestinatario.AutoSize = True
        Me.lnkApriSkDestinatario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkApriSkDestinatario.Location = New System.Drawing.Point(398, 3)
        Me.lnkApriSkDestinatario.Name = "lnkApriSkDestinatario"
        Me.lnkApriSkDestinatario.Size = New System.Drawing.Size(136, 15)
        Me.lnkApriSkDestinatario.TabIndex = 703
        Me.lnkApriSkDestinatario.TabStop = True
        Me.lnkApriSkDestinatario.Text = "Apri Scheda Nominativo"
        '
        'pan_AggiornaDatiAnagrafici
        '
        Me.pan_AggiornaDatiAnagrafici.BackColor = System.Drawing.SystemColors.Info
        Me.pan_AggiornaDatiAnagrafici.Controls.Add(Me.Label18)
        Me.pan_AggiornaDatiAnagrafici.Controls.Add(Me.lnk_AggiornaDatiAnagrafica)
        Me.pan_AggiornaDatiAnagrafici.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan_AggiornaDatiAnagrafici.Location = New System.Drawing.Point(10, 424)
        Me.pan_AggiornaDatiAnagrafici.Name = "pan_AggiornaDatiAnagrafici"
        Me.pan_AggiornaDatiAnagrafici.Size = New System.Drawing.Size(376, 44)
        Me.pan_AggiornaDatiAnagrafici.TabIndex = 707
        Me.pan_AggiornaDatiAnagrafici.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(22, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(332, 17)
        Me.Label18.TabIndex = 707
        Me.Label18.Text = "I dati Anagrafici del Destinatario sono stati modificati."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lnk_AggiornaDatiAnagrafica
        '
        Me.lnk_AggiornaDatiAnagrafica.AutoSize = True
        Me.lnk_AggiornaDatiAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_AggiornaDatiAnagrafica.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_AggiornaDatiAnagrafica.LinkColor = System.Drawing.Color.Blue
        Me.lnk_AggiornaDatiAnagrafica.Location = New System.Drawing.Point(62, 22)
        Me.lnk_AggiornaDatiAnagrafica.Name = "lnk_AggiornaDatiAnagrafica"
        Me.lnk_AggiornaDatiAnagrafica.Size = New System.Drawing.Size(252, 17)
        Me.lnk_AggiornaDatiAnagrafica.TabIndex = 706
        Me.lnk_AggiornaDatiAnagrafica.TabStop = True
        Me.lnk_AggiornaDatiAnagrafica.Text = "Aggiorna Dati Anagrafici nel documento"
        Me.lnk_AggiornaDatiAnagrafica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opzIvaSospesa
        '
        Me.opzIvaSospesa.AutoSize = True
        Me.opzIvaSospesa.BackColor = System.Drawing.Color.Lavender
        Me.opzIvaSospesa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzIvaSospesa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzIvaSospesa.Location = New System.Drawing.Point(381, 31)
        Me.opzIvaSospesa.Name = "opzIvaSospesa"
        Me.opzIvaSospesa.Size = New System.Drawing.Size(99, 19)
        Me.opzIvaSospesa.TabIndex = 702
        Me.opzIvaSospesa.Text = "Split Payment"
        Me.opzIvaSospesa.UseVisualStyleBackColor = False
        '
        'btnNazioneD
        '
        Me.btnNazioneD.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNazioneD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNazioneD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNazioneD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNazioneD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNazioneD.Image = My.Resources.Resources.w10_search_25px
        Me.btnNazioneD.Location = New System.Drawing.Point(494, 211)
        Me.btnNazioneD.Name = "btnNazioneD"
        Me.btnNazioneD.Size = New System.Drawing.Size(30, 30)
        Me.btnNazioneD.TabIndex = 686
        Me.btnNazioneD.TabStop = False
        Me.btnNazioneD.UseVisualStyleBackColor = False
        '
        'cmbNazione_D
        '
        Me.cmbNazione_D.AcceptsReturn = True
        Me.cmbNazione_D.AcceptsTab = True
        Me.cmbNazione_D.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNazione_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNazione_D.Location = New System.Drawing.Point(10, 217)
        Me.cmbNazione_D.Name = "cmbNazione_D"
        Me.cmbNazione_D.Size = New System.Drawing.Size(407, 23)
        Me.cmbNazione_D.TabIndex = 5
        '
        'txtCittà_D
        '
        Me.txtCittà_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCittà_D.Location = New System.Drawing.Point(10, 159)
        Me.txtCittà_D.Name = "txtCittà_D"
        Me.txtCittà_D.Size = New System.Drawing.Size(315, 23)
        Me.txtCittà_D.TabIndex = 2
        '
        'btnComuneD1
        '
        Me.btnComuneD1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnComuneD1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnComuneD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnComuneD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComuneD1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComuneD1.Image = My.Resources.Resources.w10_search_25px
        Me.btnComuneD1.Location = New System.Drawing.Point(328, 154)
        Me.btnComuneD1.Name = "btnComuneD1"
        Me.btnComuneD1.Size = New System.Drawing.Size(30, 30)
        Me.btnComuneD1.TabIndex = 683
        Me.btnComuneD1.TabStop = False
        Me.btnComuneD1.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(15, 139)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(157, 15)
        Me.Label55.TabIndex = 682
        Me.Label55.Text = "Città / Comune di Residenza"
        '
        'LinkRicavaCF
        '
        Me.LinkRicavaCF.AutoSize = True
        Me.LinkRicavaCF.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkRicavaCF.Location = New System.Drawing.Point(412, 254)
        Me.LinkRicavaCF.Name = "LinkRicavaCF"
        Me.LinkRicavaCF.Size = New System.Drawing.Size(64, 15)
        Me.LinkRicavaCF.TabIndex = 659
        Me.LinkRicavaCF.TabStop = True
        Me.LinkRicavaCF.Text = "Ricava C.F."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(167, 253)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(82, 15)
        Me.Label58.TabIndex = 521
        Me.Label58.Text = "Codice Fiscale"
        '
        'txtCF_D
        '
        Me.txtCF_D.AcceptsReturn = True
        Me.txtCF_D.AcceptsTab = True
        Me.txtCF_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCF_D.Location = New System.Drawing.Point(165, 272)
        Me.txtCF_D.Name = "txtCF_D"
        Me.txtCF_D.Size = New System.Drawing.Size(327, 23)
        Me.txtCF_D.TabIndex = 8
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(15, 253)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 15)
        Me.Label57.TabIndex = 519
        Me.Label57.Text = "Partita IVA"
        '
        'txtPIVA_D
        '
        Me.txtPIVA_D.AcceptsReturn = True
        Me.txtPIVA_D.AcceptsTab = True
        Me.txtPIVA_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPIVA_D.Location = New System.Drawing.Point(10, 272)
        Me.txtPIVA_D.Name = "txtPIVA_D"
        Me.txtPIVA_D.Size = New System.Drawing.Size(149, 23)
        Me.txtPIVA_D.TabIndex = 7
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(15, 198)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(88, 15)
        Me.Label56.TabIndex = 517
        Me.Label56.Text = "Nazione / Stato"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(472, 139)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(30, 15)
        Me.Label53.TabIndex = 513
        Me.Label53.Text = "CAP"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(383, 139)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 15)
        Me.Label54.TabIndex = 512
        Me.Label54.Text = "Provincia"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtProvincia_D
        '
        Me.txtProvincia_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia_D.Location = New System.Drawing.Point(381, 157)
        Me.txtProvincia_D.Name = "txtProvincia_D"
        Me.txtProvincia_D.Size = New System.Drawing.Size(69, 23)
        Me.txtProvincia_D.TabIndex = 3
        '
        'txtCap_D
        '
        Me.txtCap_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCap_D.Location = New System.Drawing.Point(455, 157)
        Me.txtCap_D.Name = "txtCap_D"
        Me.txtCap_D.Size = New System.Drawing.Size(69, 23)
        Me.txtCap_D.TabIndex = 4
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(15, 85)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(51, 15)
        Me.Label52.TabIndex = 509
        Me.Label52.Text = "Indirizzo"
        '
        'txtIndirizzo_D
        '
        Me.txtIndirizzo_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndirizzo_D.Location = New System.Drawing.Point(10, 104)
        Me.txtIndirizzo_D.MaxLength = 100
        Me.txtIndirizzo_D.Name = "txtIndirizzo_D"
        Me.txtIndirizzo_D.Size = New System.Drawing.Size(514, 23)
        Me.txtIndirizzo_D.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(15, 33)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(93, 15)
        Me.Label51.TabIndex = 507
        Me.Label51.Text = "Denominazione "
        '
        'txtRagSoc_D
        '
        Me.txtRagSoc_D.AcceptsReturn = True
        Me.txtRagSoc_D.AcceptsTab = True
        Me.txtRagSoc_D.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSoc_D.Location = New System.Drawing.Point(10, 52)
        Me.txtRagSoc_D.Name = "txtRagSoc_D"
        Me.txtRagSoc_D.ReadOnly = True
        Me.txtRagSoc_D.Size = New System.Drawing.Size(514, 23)
        Me.txtRagSoc_D.TabIndex = 0
        Me.txtRagSoc_D.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label50.Location = New System.Drawing.Point(8, 2)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(109, 17)
        Me.Label50.TabIndex = 506
        Me.Label50.Text = "Dati Destinatario"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(11, 259)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(291, 15)
        Me.Label132.TabIndex = 711
        Me.Label132.Text = "Cod. identificativo committnte / Rif. Amministrazione"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodNominativoCommittente
        '
        Me.txtCodNominativoCommittente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodNominativoCommittente.Location = New System.Drawing.Point(7, 276)
        Me.txtCodNominativoCommittente.Name = "txtCodNominativoCommittente"
        Me.txtCodNominativoCommittente.Size = New System.Drawing.Size(315, 23)
        Me.txtCodNominativoCommittente.TabIndex = 710
        '
        'Label95
        '
        Me.Label95.AutoSize = True
    End Sub

End Class
