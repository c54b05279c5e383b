Partial Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.chkMostraImpostazProdottiCombinati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraImpostazProdottiCombinati.Location = New System.Drawing.Point(10, 24)
        Me.chkMostraImpostazProdottiCombinati.Name = "chkMostraImpostazProdottiCombinati"
        Me.chkMostraImpostazProdottiCombinati.Size = New System.Drawing.Size(414, 17)
        Me.chkMostraImpostazProdottiCombinati.TabIndex = 0
        Me.chkMostraImpostazProdottiCombinati.Text = "Impostazione Articoli E-Commerce: Mostra impostazione prodotti combinati"
        Me.chkMostraImpostazProdottiCombinati.UseVisualStyleBackColor = True
        'Panel28
        Me.Panel28.BackColor = System.Drawing.SystemColors.Control
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.txtUmPredef)
        Me.Panel28.Controls.Add(Me.txtIDUMPredef)
        Me.Panel28.Controls.Add(Me.lnkPulisciUMPredefPeso)
        Me.Panel28.Controls.Add(Me.lnkPulisciUMPredef)
        Me.Panel28.Controls.Add(Me.Label87)
        Me.Panel28.Controls.Add(Me.Label119)
        Me.Panel28.Controls.Add(Me.labelUMPeso)
        Me.Panel28.Controls.Add(Me.btnElencoUm)
        Me.Panel28.Controls.Add(Me.txtUmPredefPeso)
        Me.Panel28.Controls.Add(Me.btnElencoUm2)
        Me.Panel28.Location = New System.Drawing.Point(6, 319)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(440, 76)
        Me.Panel28.TabIndex = 744
        'txtUmPredef
        Me.txtUmPredef.AcceptsReturn = True
        Me.txtUmPredef.AcceptsTab = True
        Me.txtUmPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtUmPredef.Location = New System.Drawing.Point(220, 44)
        Me.txtUmPredef.Name = "txtUmPredef"
        Me.txtUmPredef.ReadOnly = True
        Me.txtUmPredef.Size = New System.Drawing.Size(150, 22)
        Me.txtUmPredef.TabIndex = 745
        'txtIDUMPredef
        Me.txtIDUMPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDUMPredef.Location = New System.Drawing.Point(304, 27)
        Me.txtIDUMPredef.Name = "txtIDUMPredef"
        Me.txtIDUMPredef.Size = New System.Drawing.Size(10, 22)
        Me.txtIDUMPredef.TabIndex = 743
        Me.txtIDUMPredef.Visible = False
        'lnkPulisciUMPredefPeso
        Me.lnkPulisciUMPredefPeso.AutoSize = True
        Me.lnkPulisciUMPredefPeso.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkPulisciUMPredefPeso.Location = New System.Drawing.Point(121, 28)
        Me.lnkPulisciUMPredefPeso.Name = "lnkPulisciUMPredefPeso"
        Me.lnkPulisciUMPredefPeso.Size = New System.Drawing.Size(50, 13)
        Me.lnkPulisciUMPredefPeso.TabIndex = 749
        Me.lnkPulisciUMPredefPeso.TabStop = True
        Me.lnkPulisciUMPredefPeso.Text = "Cancella"
        'lnkPulisciUMPredef
        Me.lnkPulisciUMPredef.AutoSize = True
        Me.lnkPulisciUMPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkPulisciUMPredef.Location = New System.Drawing.Point(321, 28)
        Me.lnkPulisciUMPredef.Name = "lnkPulisciUMPredef"
        Me.lnkPulisciUMPredef.Size = New System.Drawing.Size(50, 13)
        Me.lnkPulisciUMPredef.TabIndex = 744
        Me.lnkPulisciUMPredef.TabStop = True
        Me.lnkPulisciUMPredef.Text = "Cancella"
        'Label87
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label87.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label87.Location = New System.Drawing.Point(5, 5)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(148, 13)
        Me.Label87.TabIndex = 721
        Me.Label87.Text = "Unità di Misura Predefinita "
        'Label119
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label119.Location = New System.Drawing.Point(219, 28)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(69, 13)
        Me.Label119.TabIndex = 741
        Me.Label119.Text = "U.M. Misure"
        'labelUMPeso
        Me.labelUMPeso.AutoSize = True
        Me.labelUMPeso.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.labelUMPeso.Location = New System.Drawing.Point(25, 28)
        Me.labelUMPeso.Name = "labelUMPeso"
        Me.labelUMPeso.Size = New System.Drawing.Size(58, 13)
        Me.labelUMPeso.TabIndex = 748
        Me.labelUMPeso.Text = "U.M. Peso"
        'btnElencoUm
        Me.btnElencoUm.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoUm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoUm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoUm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoUm.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnElencoUm.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoUm.Location = New System.Drawing.Point(374, 40)
        Me.btnElencoUm.Name = "btnElencoUm"
        Me.btnElencoUm.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoUm.TabIndex = 742
        Me.btnElencoUm.UseVisualStyleBackColor = False
        'txtUmPredefPeso
        Me.txtUmPredefPeso.AcceptsReturn = True
        Me.txtUmPredefPeso.AcceptsTab = True
        Me.txtUmPredefPeso.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtUmPredefPeso.Location = New System.Drawing.Point(23, 44)
        Me.txtUmPredefPeso.Name = "txtUmPredefPeso"
        Me.txtUmPredefPeso.ReadOnly = True
        Me.txtUmPredefPeso.Size = New System.Drawing.Size(150, 22)
        Me.txtUmPredefPeso.TabIndex = 746
        'btnElencoUm2
        Me.btnElencoUm2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoUm2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoUm2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoUm2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoUm2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnElencoUm2.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoUm2.Location = New System.Drawing.Point(178, 40)
        Me.btnElencoUm2.Name = "btnElencoUm2"
        Me.btnElencoUm2.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoUm2.TabIndex = 747
        Me.btnElencoUm2.UseVisualStyleBackColor = False
        'Panel27
        Me.Panel27.BackColor = System.Drawing.SystemColors.Control
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.txtCategPredef)
        Me.Panel27.Controls.Add(Me.Label120)
        Me.Panel27.Controls.Add(Me.Label121)
        Me.Panel27.Controls.Add(Me.lnkPulisciCategPredef)
        Me.Panel27.Controls.Add(Me.txtIDCategPredef)
        Me.Panel27.Controls.Add(Me.btnElencoCateg)
        Me.Panel27.Location = New System.Drawing.Point(6, 239)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(440, 76)
        Me.Panel27.TabIndex = 744
        'txtCategPredef
        Me.txtCategPredef.AcceptsReturn = True
        Me.txtCategPredef.AcceptsTab = True
        Me.txtCategPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCategPredef.Location = New System.Drawing.Point(8, 44)
        Me.txtCategPredef.Name = "txtCategPredef"
        Me.txtCategPredef.ReadOnly = True
        Me.txtCategPredef.Size = New System.Drawing.Size(362, 22)
        Me.txtCategPredef.TabIndex = 735
        'Label120
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label120.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label120.Location = New System.Drawing.Point(5, 5)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(191, 13)
        Me.Label120.TabIndex = 724
        Me.Label120.Text = "Categoria Merceologica Predefinita "
        'Label121
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label121.Location = New System.Drawing.Point(10, 27)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(101, 13)
        Me.Label121.TabIndex = 722
        Me.Label121.Text = "Imposta Categoria"
        'lnkPulisciCategPredef
        Me.lnkPulisciCategPredef.AutoSize = True
        Me.lnkPulisciCategPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkPulisciCategPredef.Location = New System.Drawing.Point(306, 29)
        Me.lnkPulisciCategPredef.Name = "lnkPulisciCategPredef"
        Me.lnkPulisciCategPredef.Size = New System.Drawing.Size(50, 13)
        Me.lnkPulisciCategPredef.TabIndex = 732
        Me.lnkPulisciCategPredef.TabStop = True
        Me.lnkPulisciCategPredef.Text = "Cancella"
        'txtIDCategPredef
        Me.txtIDCategPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDCategPredef.Location = New System.Drawing.Point(264, 6)
        Me.txtIDCategPredef.Name = "txtIDCategPredef"
        Me.txtIDCategPredef.Size = New System.Drawing.Size(29, 22)
        Me.txtIDCategPredef.TabIndex = 729
        Me.txtIDCategPredef.Visible = False
        'btnElencoCateg
        Me.btnElencoCateg.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoCateg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoCateg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoCateg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoCateg.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnElencoCateg.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoCateg.Location = New System.Drawing.Point(374, 40)
        Me.btnElencoCateg.Name = "btnElencoCateg"
        Me.btnElencoCateg.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoCateg.TabIndex = 723
        Me.btnElencoCateg.UseVisualStyleBackColor = False
        'Panel26
        Me.Panel26.BackColor = System.Drawing.SystemColors.Control
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.txtMagPredef)
        Me.Panel26.Controls.Add(Me.Label123)
        Me.Panel26.Controls.Add(Me.btnElencoMag)
        Me.Panel26.Controls.Add(Me.Label122)
        Me.Panel26.Controls.Add(Me.txtIDMagazzinoPredef)
        Me.Panel26.Controls.Add(Me.lnkPulisciMagazzinoPredef)
        Me.Panel26.Location = New System.Drawing.Point(6, 159)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(440, 76)
        Me.Panel26.TabIndex = 744
        'txtMagPredef
        Me.txtMagPredef.AcceptsReturn = True
        Me.txtMagPredef.AcceptsTab = True
        Me.txtMagPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtMagPredef.Location = New System.Drawing.Point(8, 45)
        Me.txtMagPredef.Name = "txtMagPredef"
        Me.txtMagPredef.ReadOnly = True
        Me.txtMagPredef.Size = New System.Drawing.Size(362, 22)
        Me.txtMagPredef.TabIndex = 736
        'Label123
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label123.Location = New System.Drawing.Point(10, 28)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(107, 13)
        Me.Label123.TabIndex = 725
        Me.Label123.Text = "Imposta Magazzino"
        'btnElencoMag
        Me.btnElencoMag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoMag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoMag.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnElencoMag.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoMag.Location = New System.Drawing.Point(374, 41)
        Me.btnElencoMag.Name = "btnElencoMag"
        Me.btnElencoMag.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoMag.TabIndex = 726
        Me.btnElencoMag.UseVisualStyleBackColor = False
        'Label122
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label122.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label122.Location = New System.Drawing.Point(5, 5)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(123, 13)
        Me.Label122.TabIndex = 727
        Me.Label122.Text = "Magazzino Predefinito"
        'txtIDMagazzinoPredef
        Me.txtIDMagazzinoPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDMagazzinoPredef.Location = New System.Drawing.Point(229, 21)
        Me.txtIDMagazzinoPredef.Name = "txtIDMagazzinoPredef"
        Me.txtIDMagazzinoPredef.Size = New System.Drawing.Size(30, 22)
        Me.txtIDMagazzinoPredef.TabIndex = 730
        Me.txtIDMagazzinoPredef.Visible = False
        'lnkPulisciMagazzinoPredef
        Me.lnkPulisciMagazzinoPredef.AutoSize = True
        Me.lnkPulisciMagazzinoPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkPulisciMagazzinoPredef.Location = New System.Drawing.Point(314, 30)
        Me.lnkPulisciMagazzinoPredef.Name = "lnkPulisciMagazzinoPredef"
        Me.lnkPulisciMagazzinoPredef.Size = New System.Drawing.Size(50, 13)
        Me.lnkPulisciMagazzinoPredef.TabIndex = 733
        Me.lnkPulisciMagazzinoPredef.TabStop = True
        Me.lnkPulisciMagazzinoPredef.Text = "Cancella"
        'Panel5
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.txtAliqIvaPredef)
        Me.Panel5.Controls.Add(Me.Label69)
        Me.Panel5.Controls.Add(Me.btnDescIVA)
        Me.Panel5.Controls.Add(Me.Label56)
        Me.Panel5.Controls.Add(Me.txtIDCodIva)
        Me.Panel5.Location = New System.Drawing.Point(6, 79)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(440, 76)
        Me.Panel5.TabIndex = 743
        'txtAliqIvaPredef
        Me.txtAliqIvaPredef.AcceptsReturn = True
        Me.txtAliqIvaPredef.AcceptsTab = True
        Me.txtAliqIvaPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtAliqIvaPredef.Location = New System.Drawing.Point(8, 45)
        Me.txtAliqIvaPredef.Name = "txtAliqIvaPredef"
        Me.txtAliqIvaPredef.ReadOnly = True
        Me.txtAliqIvaPredef.Size = New System.Drawing.Size(362, 22)
        Me.txtAliqIvaPredef.TabIndex = 750
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label69.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label69.Location = New System.Drawing.Point(5, 5)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(130, 13)
        Me.Label69.TabIndex = 567
        Me.Label69.Text = "Aliquota Iva Predefinita "
        'btnDescIVA
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(374, 41)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 566
        Me.btnDescIVA.UseVisualStyleBackColor = False
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label56.Location = New System.Drawing.Point(7, 27)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(114, 13)
        Me.Label56.TabIndex = 565
        Me.Label56.Text = "Imposta. Aliq. IVA (%)"
        'txtIDCodIva
        Me.txtIDCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDCodIva.Location = New System.Drawing.Point(224, 17)
        Me.txtIDCodIva.Name = "txtIDCodIva"
        Me.txtIDCodIva.Size = New System.Drawing.Size(17, 22)
        Me.txtIDCodIva.TabIndex = 751
        Me.txtIDCodIva.Visible = False
        'Panel9
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label40)
        Me.Panel9.Controls.Add(Me.txtPathAllegatiImgArticoli)
        Me.Panel9.Controls.Add(Me.btnPathAllegatiArticoli)
        Me.Panel9.Controls.Add(Me.Label154)
        Me.Panel9.Controls.Add(Me.opzParCopyImgPathPersonArt)
        Me.Panel9.Controls.Add(Me.opzParCopyImgLocalArt)
        Me.Panel9.Location = New System.Drawing.Point(452, 399)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(502, 172)
        Me.Panel9.TabIndex = 742
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label40.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label40.Location = New System.Drawing.Point(8, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(417, 13)
        Me.Label40.TabIndex = 746
        Me.Label40.Text = "Imposta il percorso e la cartella dove verranno copiati i file immagine selezionat" &
    "i"
        'txtPathAllegatiImgArticoli
        Me.txtPathAllegatiImgArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPathAllegatiImgArticoli.Location = New System.Drawing.Point(10, 96)
        Me.txtPathAllegatiImgArticoli.Multiline = True
        Me.txtPathAllegatiImgArticoli.Name = "txtPathAllegatiImgArticoli"
        Me.txtPathAllegatiImgArticoli.ReadOnly = True
        Me.txtPathAllegatiImgArticoli.Size = New System.Drawing.Size(442, 61)
        Me.txtPathAllegatiImgArticoli.TabIndex = 745
        Me.txtPathAllegatiImgArticoli.Visible = False
        'btnPathAllegatiArticoli
        Me.btnPathAllegatiArticoli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPathAllegatiArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPathAllegatiArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPathAllegatiArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathAllegatiArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnPathAllegatiArticoli.Image = My.Resources.Resources.w10_search_25px
        Me.btnPathAllegatiArticoli.Location = New System.Drawing.Point(458, 127)
        Me.btnPathAllegatiArticoli.Name = "btnPathAllegatiArticoli"
        Me.btnPathAllegatiArticoli.Size = New System.Drawing.Size(30, 30)
        Me.btnPathAllegatiArticoli.TabIndex = 678
        Me.btnPathAllegatiArticoli.TabStop = False
        Me.btnPathAllegatiArticoli.UseVisualStyleBackColor = False
        Me.btnPathAllegatiArticoli.Visible = False
        'Label154
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label154.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label154.Location = New System.Drawing.Point(8, 7)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(171, 13)
        Me.Label154.TabIndex = 642
        Me.Label154.Text = "Percorso copia Immagini Articoli"
        'opzParCopyImgPathPersonArt
        Me.opzParCopyImgPathPersonArt.AutoSize = True
        Me.opzParCopyImgPathPersonArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzParCopyImgPathPersonArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzParCopyImgPathPersonArt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzParCopyImgPathPersonArt.Location = New System.Drawing.Point(20, 72)
        Me.opzParCopyImgPathPersonArt.Name = "opzParCopyImgPathPersonArt"
        Me.opzParCopyImgPathPersonArt.Size = New System.Drawing.Size(195, 17)
        Me.opzParCopyImgPathPersonArt.TabIndex = 640
        Me.opzParCopyImgPathPersonArt.Text = "Scegli una cartella personalizzata"
        Me.opzParCopyImgPathPersonArt.UseVisualStyleBackColor = True
        'opzParCopyImgLocalArt
        Me.opzParCopyImgLocalArt.AutoSize = True
        Me.opzParCopyImgLocalArt.Checked = True
        Me.opzParCopyImgLocalArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzParCopyImgLocalArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzParCopyImgLocalArt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzParCopyImgLocalArt.Location = New System.Drawing.Point(20, 47)
        Me.opzParCopyImgLocalArt.Name = "opzParCopyImgLocalArt"
        Me.opzParCopyImgLocalArt.Size = New System.Drawing.Size(234, 17)
        Me.opzParCopyImgLocalArt.TabIndex = 639
        Me.opzParCopyImgLocalArt.TabStop = True
        Me.opzParCopyImgLocalArt.Text = "Usa percorso predefinito del programma"
        Me.opzParCopyImgLocalArt.UseVisualStyleBackColor = True
        'Panel12
        Me.Panel12.BackColor = System.Drawing.SystemColors.Control
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.cmbTipologiaArticoloPredef)
        Me.Panel12.Controls.Add(Me.Label30)
        Me.Panel12.Controls.Add(Me.Label31)
        Me.Panel12.Location = New System.Drawing.Point(6, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(440, 70)
        Me.Panel12.TabIndex = 741
        'cmbTipologiaArticoloPredef
        Me.cmbTipologiaArticoloPredef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipologiaArticoloPredef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipologiaArticoloPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipologiaArticoloPredef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologiaArticoloPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipologiaArticoloPredef.FormattingEnabled = True
        Me.cmbTipologiaArticoloPredef.Items.AddRange(New Object() {"Articolo con Magazzino", "Articolo Assemblato", "Articolo Con Lotti/Scadenze", "Articolo con Numero Seriale", "Articolo Taglie e Colori", "Articolo/Servizio Senza Magazzino"})
        Me.cmbTipologiaArticoloPredef.Location = New System.Drawing.Point(8, 41)
        Me.cmbTipologiaArticoloPredef.Name = "cmbTipologiaArticoloPredef"
        Me.cmbTipologiaArticoloPredef.Size = New System.Drawing.Size(362, 21)
        Me.cmbTipologiaArticoloPredef.TabIndex = 757
        Me.cmbTipologiaArticoloPredef.TabStop = False
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label30.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label30.Location = New System.Drawing.Point(5, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(117, 13)
        Me.Label30.TabIndex = 754
        Me.Label30.Text = "Tipologia Predefinita "
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label31.Location = New System.Drawing.Point(6, 25)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(145, 13)
        Me.Label31.TabIndex = 752
        Me.Label31.Text = "Imposta. Tipologia Articolo"
        'Panel14
        Me.Panel14.BackColor = System.Drawing.SystemColors.Control
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.txtPathArticoliDaOrdinare)
        Me.Panel14.Controls.Add(Me.Label110)
        Me.Panel14.Controls.Add(Me.btnPathArticoliDaOrdinare)
        Me.Panel14.Location = New System.Drawing.Point(6, 399)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(440, 79)
        Me.Panel14.TabIndex = 740
        'txtPathArticoliDaOrdinare
        Me.txtPathArticoliDaOrdinare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPathArticoliDaOrdinare.Location = New System.Drawing.Point(7, 22)
        Me.txtPathArticoliDaOrdinare.Multiline = True
        Me.txtPathArticoliDaOrdinare.Name = "txtPathArticoliDaOrdinare"
        Me.txtPathArticoliDaOrdinare.ReadOnly = True
        Me.txtPathArticoliDaOrdinare.Size = New System.Drawing.Size(362, 48)
        Me.txtPathArticoliDaOrdinare.TabIndex = 557
        'Label110
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Lavender
        Me.Label110.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label110.Location = New System.Drawing.Point(5, 7)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(368, 13)
        Me.Label110.TabIndex = 738
        Me.Label110.Text = "Imposta il percorso della cartella dove salvare i file Articoli da Ordinare"
        'btnPathArticoliDaOrdinare
        Me.btnPathArticoliDaOrdinare.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPathArticoliDaOrdinare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPathArticoliDaOrdinare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPathArticoliDaOrdinare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathArticoliDaOrdinare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnPathArticoliDaOrdinare.Image = My.Resources.Resources.w10_search_25px
        Me.btnPathArticoliDaOrdinare.Location = New System.Drawing.Point(375, 40)
        Me.btnPathArticoliDaOrdinare.Name = "btnPathArticoliDaOrdinare"
        Me.btnPathArticoliDaOrdinare.Size = New System.Drawing.Size(30, 30)
        Me.btnPathArticoliDaOrdinare.TabIndex = 558
        Me.btnPathArticoliDaOrdinare.TabStop = False
        Me.btnPathArticoliDaOrdinare.UseVisualStyleBackColor = False
        'Panel13
        Me.Panel13.BackColor = System.Drawing.SystemColors.Control
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.txtPercRicaricoMinimo)
        Me.Panel13.Controls.Add(Me.chkAbiitaLottiSeriali)
        Me.Panel13.Controls.Add(Me.Label25)
        Me.Panel13.Controls.Add(Me.opzAutoSizeRows)
        Me.Panel13.Controls.Add(Me.opzPercRicaricoMinimo)
        Me.Panel13.Controls.Add(Me.opzMovimentaArtSottoScorta)
        Me.Panel13.Controls.Add(Me.Label42)
        Me.Panel13.Controls.Add(Me.opzIncrQuantitòSullaRiga)
        Me.Panel13.Controls.Add(Me.Label53)
        Me.Panel13.Controls.Add(Me.opzInsLottoConScadImmediata)
        Me.Panel13.Controls.Add(Me.opzDataProduzLotto)
        Me.Panel13.Controls.Add(Me.Label132)
        Me.Panel13.Location = New System.Drawing.Point(452, 5)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(502, 230)
        Me.Panel13.TabIndex = 738
        'txtPercRicaricoMinimo
        Me.txtPercRicaricoMinimo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercRicaricoMinimo.Location = New System.Drawing.Point(310, 95)
        Me.txtPercRicaricoMinimo.Name = "txtPercRicaricoMinimo"
        Me.txtPercRicaricoMinimo.Size = New System.Drawing.Size(50, 22)
        Me.txtPercRicaricoMinimo.TabIndex = 557
        'chkAbiitaLottiSeriali
        Me.chkAbiitaLottiSeriali.AutoSize = True
        Me.chkAbiitaLottiSeriali.Checked = True
        Me.chkAbiitaLottiSeriali.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAbiitaLottiSeriali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAbiitaLottiSeriali.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkAbiitaLottiSeriali.Location = New System.Drawing.Point(20, 157)
        Me.chkAbiitaLottiSeriali.Name = "chkAbiitaLottiSeriali"
        Me.chkAbiitaLottiSeriali.Size = New System.Drawing.Size(173, 17)
        Me.chkAbiitaLottiSeriali.TabIndex = 747
        Me.chkAbiitaLottiSeriali.Text = "Abilita gestione lotti e seriali"
        Me.chkAbiitaLottiSeriali.UseVisualStyleBackColor = True
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Lavender
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label25.Location = New System.Drawing.Point(33, 98)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(271, 13)
        Me.Label25.TabIndex = 738
        Me.Label25.Text = "Avvisami se la percentuale di ricarico è inferiore del:"
        'opzAutoSizeRows
        Me.opzAutoSizeRows.AutoSize = True
        Me.opzAutoSizeRows.Checked = True
        Me.opzAutoSizeRows.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzAutoSizeRows.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAutoSizeRows.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAutoSizeRows.Location = New System.Drawing.Point(295, 29)
        Me.opzAutoSizeRows.Name = "opzAutoSizeRows"
        Me.opzAutoSizeRows.Size = New System.Drawing.Size(174, 17)
        Me.opzAutoSizeRows.TabIndex = 745
        Me.opzAutoSizeRows.Text = "Adatta righe in base al testo "
        Me.opzAutoSizeRows.UseVisualStyleBackColor = True
        'opzPercRicaricoMinimo
        Me.opzPercRicaricoMinimo.AutoSize = True
        Me.opzPercRicaricoMinimo.Checked = True
        Me.opzPercRicaricoMinimo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzPercRicaricoMinimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPercRicaricoMinimo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzPercRicaricoMinimo.Location = New System.Drawing.Point(20, 78)
        Me.opzPercRicaricoMinimo.Name = "opzPercRicaricoMinimo"
        Me.opzPercRicaricoMinimo.Size = New System.Drawing.Size(216, 17)
        Me.opzPercRicaricoMinimo.TabIndex = 630
        Me.opzPercRicaricoMinimo.Text = "Abilita percentuale di ricarico minima"
        Me.opzPercRicaricoMinimo.UseVisualStyleBackColor = True
        'opzMovimentaArtSottoScorta
        Me.opzMovimentaArtSottoScorta.AutoSize = True
        Me.opzMovimentaArtSottoScorta.Checked = True
        Me.opzMovimentaArtSottoScorta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzMovimentaArtSottoScorta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMovimentaArtSottoScorta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzMovimentaArtSottoScorta.Location = New System.Drawing.Point(20, 54)
        Me.opzMovimentaArtSottoScorta.Name = "opzMovimentaArtSottoScorta"
        Me.opzMovimentaArtSottoScorta.Size = New System.Drawing.Size(245, 17)
        Me.opzMovimentaArtSottoScorta.TabIndex = 630
        Me.opzMovimentaArtSottoScorta.Text = "Abilita movimentazione articoli sottoscorta"
        Me.opzMovimentaArtSottoScorta.UseVisualStyleBackColor = True
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label42.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label42.Location = New System.Drawing.Point(8, 6)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(191, 13)
        Me.Label42.TabIndex = 587
        Me.Label42.Text = "Inserimento prodotti nei documenti"
        'opzIncrQuantitòSullaRiga
        Me.opzIncrQuantitòSullaRiga.AutoSize = True
        Me.opzIncrQuantitòSullaRiga.Checked = True
        Me.opzIncrQuantitòSullaRiga.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzIncrQuantitòSullaRiga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzIncrQuantitòSullaRiga.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzIncrQuantitòSullaRiga.Location = New System.Drawing.Point(20, 29)
        Me.opzIncrQuantitòSullaRiga.Name = "opzIncrQuantitòSullaRiga"
        Me.opzIncrQuantitòSullaRiga.Size = New System.Drawing.Size(237, 17)
        Me.opzIncrQuantitòSullaRiga.TabIndex = 586
        Me.opzIncrQuantitòSullaRiga.Text = "Incrementa la Qtà  sulla riga già esistente"
        Me.opzIncrQuantitòSullaRiga.UseVisualStyleBackColor = True
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label53.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label53.Location = New System.Drawing.Point(8, 132)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(151, 13)
        Me.Label53.TabIndex = 589
        Me.Label53.Text = "Articoli con Lotti e Scadenze"
        'opzInsLottoConScadImmediata
        Me.opzInsLottoConScadImmediata.AutoSize = True
        Me.opzInsLottoConScadImmediata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsLottoConScadImmediata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzInsLottoConScadImmediata.Location = New System.Drawing.Point(20, 183)
        Me.opzInsLottoConScadImmediata.Name = "opzInsLottoConScadImmediata"
        Me.opzInsLottoConScadImmediata.Size = New System.Drawing.Size(219, 17)
        Me.opzInsLottoConScadImmediata.TabIndex = 0
        Me.opzInsLottoConScadImmediata.Text = "Proponi lotti con scadenza immediata"
        Me.opzInsLottoConScadImmediata.UseVisualStyleBackColor = True
        'opzDataProduzLotto
        Me.opzDataProduzLotto.AutoSize = True
        Me.opzDataProduzLotto.BackColor = System.Drawing.Color.Transparent
        Me.opzDataProduzLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDataProduzLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzDataProduzLotto.Location = New System.Drawing.Point(255, 155)
        Me.opzDataProduzLotto.Name = "opzDataProduzLotto"
        Me.opzDataProduzLotto.Size = New System.Drawing.Size(235, 17)
        Me.opzDataProduzLotto.TabIndex = 717
        Me.opzDataProduzLotto.Text = "Imposta uguale alla data del Documento"
        Me.opzDataProduzLotto.UseVisualStyleBackColor = False
        'Label132
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label132.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label132.Location = New System.Drawing.Point(241, 132)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(136, 13)
        Me.Label132.TabIndex = 718
        Me.Label132.Text = "Data di Produzione Lotto"
        'TabParametrigenerali
        Me.TabParametrigenerali.BackColor = System.Drawing.Color.LightGray
        Me.TabParametrigenerali.Controls.Add(Me.Panel34)
        Me.TabParametrigenerali.Controls.Add(Me.Panel31)
        Me.TabParametrigenerali.Controls.Add(Me.Panel8)
        Me.TabParametrigenerali.Controls.Add(Me.Panel18)
        Me.TabParametrigenerali.Controls.Add(Me.Panel16)
        Me.TabParametrigenerali.Controls.Add(Me.Panel15)
        Me.TabParametrigenerali.Controls.Add(Me.panAvvioProgramma)
        Me.TabParametrigenerali.Controls.Add(Me.Panel10)
        Me.TabParametrigenerali.Location = New System.Drawing.Point(4, 22)
        Me.TabParametrigenerali.Name = "TabParametrigenerali"
        Me.TabParametrigenerali.Padding = New System.Windows.Forms.Padding(3)
        Me.TabParametrigenerali.Size = New System.Drawing.Size(960, 577)
        Me.TabParametrigenerali.TabIndex = 1
        Me.TabParametrigenerali.Text = "Parametri Generali"
        'Panel34
        Me.Panel34.BackColor = System.Drawing.SystemColors.Control
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.txtCodRDMUnico)
        Me.Panel34.Controls.Add(Me.chkRMDspecificoPerArticolo)
        Me.Panel34.Controls.Add(Me.chkRMDunico)
        Me.Panel34.Controls.Add(Me.Label55)
        Me.Panel34.Location = New System.Drawing.Point(208, 125)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(245, 73)
        Me.Panel34.TabIndex = 772
        'txtCodRDMUnico
        Me.txtCodRDMUnico.Location = New System.Drawing.Point(153, 29)
        Me.txtCodRDMUnico.Name = "txtCodRDMUnico"
        Me.txtCodRDMUnico.Size = New System.Drawing.Size(87, 22)
        Me.txtCodRDMUnico.TabIndex = 747
        'chkRMDspecificoPerArticolo
        Me.chkRMDspecificoPerArticolo.AutoSize = True
        Me.chkRMDspecificoPerArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRMDspecificoPerArticolo.Location = New System.Drawing.Point(1, 50)
        Me.chkRMDspecificoPerArticolo.Name = "chkRMDspecificoPerArticolo"
        Me.chkRMDspecificoPerArticolo.Size = New System.Drawing.Size(197, 17)
        Me.chkRMDspecificoPerArticolo.TabIndex = 746
        Me.chkRMDspecificoPerArticolo.Text = "Codice specifico per ogni articolo"
        Me.chkRMDspecificoPerArticolo.UseVisualStyleBackColor = True
        'chkRMDunico
        Me.chkRMDunico.AutoSize = True
        Me.chkRMDunico.Checked = True
        Me.chkRMDunico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRMDunico.Location = New System.Drawing.Point(1, 32)
        Me.chkRMDunico.Name = "chkRMDunico"
        Me.chkRMDunico.Size = New System.Drawing.Size(154, 17)
        Me.chkRMDunico.TabIndex = 745
        Me.chkRMDunico.TabStop = True
        Me.chkRMDunico.Text = "Unico per tutti gli articoli"
        Me.chkRMDunico.UseVisualStyleBackColor = True
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label55.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label55.Location = New System.Drawing.Point(5, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(180, 26)
        Me.Label55.TabIndex = 743
        Me.Label55.Text = "Codice RDM " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Repertorio dei Dispositivi Medici)"
        'Panel31
        Me.Panel31.BackColor = System.Drawing.SystemColors.Control
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label44)
        Me.Panel31.Controls.Add(Me.cmbTimeout)
        Me.Panel31.Controls.Add(Me.Label43)
        Me.Panel31.Location = New System.Drawing.Point(208, 67)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(245, 55)
        Me.Panel31.TabIndex = 745
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Yellow
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(102, 28)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(18, 13)
        Me.Label44.TabIndex = 771
        Me.Label44.Text = "(?)"
        Me.ToolTip1.SetToolTip(Me.Label44, "Specifica il tempo massimo, in secondi, per la connessione." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Valore predefinito è" &
        " 3000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per connessioni lente aumentare il valore.")
        'cmbTimeout
        Me.cmbTimeout.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTimeout.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTimeout.BackColor = System.Drawing.Color.Lavender
        Me.cmbTimeout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTimeout.DisplayMember = "Descrizione"
        Me.cmbTimeout.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTimeout.FormattingEnabled = True
        Me.cmbTimeout.Items.AddRange(New Object() {"2000", "3000", "4000", "5000", "6000", "7000", "8000", "9000", "10000", "11000", "12000", "13000", "14000", "15000"})
        Me.cmbTimeout.Location = New System.Drawing.Point(14, 25)
        Me.cmbTimeout.Name = "cmbTimeout"
        Me.cmbTimeout.Size = New System.Drawing.Size(82, 21)
        Me.cmbTimeout.TabIndex = 769
        Me.cmbTimeout.ValueMember = "IDCodiceIva"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label43.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label43.Location = New System.Drawing.Point(5, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(135, 13)
        Me.Label43.TabIndex = 743
        Me.Label43.Text = " T(Max) connessione web"
        'Panel8
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.txtIDCorrVendita)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.txtCodCorrispVendita)
        Me.Panel8.Controls.Add(Me.txtDescrCorrispV)
        Me.Panel8.Controls.Add(Me.btnContiPredef)
        Me.Panel8.Controls.Add(Me.txtIDContoBanca)
        Me.Panel8.Controls.Add(Me.Label35)
        Me.Panel8.Controls.Add(Me.txtContoBanca)
        Me.Panel8.Controls.Add(Me.txtDescrContoBanca)
        Me.Panel8.Controls.Add(Me.txtIDContoCassa)
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.txtContoCassa)
        Me.Panel8.Controls.Add(Me.txtDescrContoCassa)
        Me.Panel8.Controls.Add(Me.Label151)
        Me.Panel8.Controls.Add(Me.Label152)
        Me.Panel8.Controls.Add(Me.Label153)
        Me.Panel8.Controls.Add(Me.Label149)
        Me.Panel8.Controls.Add(Me.txtTipologiaECassa)
        Me.Panel8.Controls.Add(Me.btnUscitaCassa)
        Me.Panel8.Controls.Add(Me.Label150)
        Me.Panel8.Controls.Add(Me.txtDescrContropUCassa)
        Me.Panel8.Controls.Add(Me.txtCodContropUCassa)
        Me.Panel8.Controls.Add(Me.txtTipologiaUCassa)
        Me.Panel8.Controls.Add(Me.btnEntrataCassa)
        Me.Panel8.Controls.Add(Me.txtCodContropECassa)
        Me.Panel8.Controls.Add(Me.txtDescrContropECassa)
        Me.Panel8.Controls.Add(Me.Label148)
        Me.Panel8.Controls.Add(Me.txtTipologiaEBanca)
        Me.Panel8.Controls.Add(Me.btnUscitaBanca)
        Me.Panel8.Controls.Add(Me.Label147)
        Me.Panel8.Controls.Add(Me.txtDescrContropUBanca)
        Me.Panel8.Controls.Add(Me.txtCodContropUBanca)
        Me.Panel8.Controls.Add(Me.txtTipologiaUBanca)
        Me.Panel8.Controls.Add(Me.btnEntrataBanca)
        Me.Panel8.Controls.Add(Me.txtCodContropEBanca)
        Me.Panel8.Controls.Add(Me.txtDescrContropEBanca)
        Me.Panel8.Controls.Add(Me.Label146)
        Me.Panel8.Controls.Add(Me.txtIDContoVendite)
        Me.Panel8.Controls.Add(Me.txtIDContoAcq)
        Me.Panel8.Controls.Add(Me.txtIDContoServizi)
        Me.Panel8.Controls.Add(Me.Label76)
        Me.Panel8.Controls.Add(Me.txtDescrContropVMerce)
        Me.Panel8.Controls.Add(Me.txtCodVenditaMerci)
        Me.Panel8.Controls.Add(Me.Label73)
        Me.Panel8.Controls.Add(Me.Label72)
        Me.Panel8.Controls.Add(Me.Label71)
        Me.Panel8.Controls.Add(Me.txtDescrContropAcqMerce)
        Me.Panel8.Controls.Add(Me.txtCodAcqMerci)
        Me.Panel8.Controls.Add(Me.Label70)
        Me.Panel8.Controls.Add(Me.Label74)
        Me.Panel8.Controls.Add(Me.txtCodVenditaServizi)
        Me.Panel8.Controls.Add(Me.txtDescrContropServ)
        Me.Panel8.Location = New System.Drawing.Point(4, 201)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(449, 370)
        Me.Panel8.TabIndex = 744
        'txtIDCorrVendita
        Me.txtIDCorrVendita.Location = New System.Drawing.Point(358, 166)
        Me.txtIDCorrVendita.Name = "txtIDCorrVendita"
        Me.txtIDCorrVendita.Size = New System.Drawing.Size(43, 22)
        Me.txtIDCorrVendita.TabIndex = 914
        Me.txtIDCorrVendita.Visible = False
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label27.Location = New System.Drawing.Point(20, 171)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 13)
        Me.Label27.TabIndex = 913
        Me.Label27.Text = "Corrisp.vendita"
        'txtCodCorrispVendita
        Me.txtCodCorrispVendita.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodCorrispVendita.Location = New System.Drawing.Point(108, 166)
        Me.txtCodCorrispVendita.Name = "txtCodCorrispVendita"
        Me.txtCodCorrispVendita.ReadOnly = True
        Me.txtCodCorrispVendita.Size = New System.Drawing.Size(67, 22)
        Me.txtCodCorrispVendita.TabIndex = 911
        'txtDescrCorrispV
        Me.txtDescrCorrispV.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrCorrispV.Location = New System.Drawing.Point(182, 166)
        Me.txtDescrCorrispV.Name = "txtDescrCorrispV"
        Me.txtDescrCorrispV.ReadOnly = True
        Me.txtDescrCorrispV.Size = New System.Drawing.Size(219, 22)
        Me.txtDescrCorrispV.TabIndex = 912
        'btnContiPredef
        Me.btnContiPredef.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnContiPredef.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnContiPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContiPredef.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContiPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnContiPredef.ForeColor = System.Drawing.Color.White
        Me.btnContiPredef.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnContiPredef.Location = New System.Drawing.Point(306, 5)
        Me.btnContiPredef.Name = "btnContiPredef"
        Me.btnContiPredef.Size = New System.Drawing.Size(103, 26)
        Me.btnContiPredef.TabIndex = 910
        Me.btnContiPredef.TabStop = False
        Me.btnContiPredef.Text = "Conti Predefiniti"
        Me.btnContiPredef.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnContiPredef.UseVisualStyleBackColor = False
        'txtIDContoBanca
        Me.txtIDContoBanca.Location = New System.Drawing.Point(358, 116)
        Me.txtIDContoBanca.Name = "txtIDContoBanca"
        Me.txtIDContoBanca.Size = New System.Drawing.Size(43, 22)
        Me.txtIDContoBanca.TabIndex = 637
        Me.txtIDContoBanca.Visible = False
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label35.Location = New System.Drawing.Point(4, 121)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(102, 13)
        Me.Label35.TabIndex = 635
        Me.Label35.Text = "Pagamento: Banca"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtContoBanca
        Me.txtContoBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtContoBanca.Location = New System.Drawing.Point(108, 116)
        Me.txtContoBanca.Name = "txtContoBanca"
        Me.txtContoBanca.ReadOnly = True
        Me.txtContoBanca.Size = New System.Drawing.Size(67, 22)
        Me.txtContoBanca.TabIndex = 633
        'txtDescrContoBanca
        Me.txtDescrContoBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContoBanca.Location = New System.Drawing.Point(182, 116)
        Me.txtDescrContoBanca.Name = "txtDescrContoBanca"
        Me.txtDescrContoBanca.ReadOnly = True
        Me.txtDescrContoBanca.Size = New System.Drawing.Size(219, 22)
        Me.txtDescrContoBanca.TabIndex = 634
        'txtIDContoCassa
        Me.txtIDContoCassa.Location = New System.Drawing.Point(358, 91)
        Me.txtIDContoCassa.Name = "txtIDContoCassa"
        Me.txtIDContoCassa.Size = New System.Drawing.Size(43, 22)
        Me.txtIDContoCassa.TabIndex = 632
        Me.txtIDContoCassa.Visible = False
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label26.Location = New System.Drawing.Point(5, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 13)
        Me.Label26.TabIndex = 630
        Me.Label26.Text = "Pagamento: Cassa"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtContoCassa
        Me.txtContoCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtContoCassa.Location = New System.Drawing.Point(108, 91)
        Me.txtContoCassa.Name = "txtContoCassa"
        Me.txtContoCassa.ReadOnly = True
        Me.txtContoCassa.Size = New System.Drawing.Size(67, 22)
        Me.txtContoCassa.TabIndex = 628
        'txtDescrContoCassa
        Me.txtDescrContoCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContoCassa.Location = New System.Drawing.Point(182, 91)
        Me.txtDescrContoCassa.Name = "txtDescrContoCassa"
        Me.txtDescrContoCassa.ReadOnly = True
        Me.txtDescrContoCassa.Size = New System.Drawing.Size(219, 22)
        Me.txtDescrContoCassa.TabIndex = 629
        'Label151
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label151.Location = New System.Drawing.Point(317, 225)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(55, 13)
        Me.Label151.TabIndex = 627
        Me.Label151.Text = "Tipologia"
        'Label152
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label152.Location = New System.Drawing.Point(168, 226)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(66, 13)
        Me.Label152.TabIndex = 626
        Me.Label152.Text = "Descrizione"
        'Label153
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label153.Location = New System.Drawing.Point(78, 226)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(77, 13)
        Me.Label153.TabIndex = 625
        Me.Label153.Text = "Contropartita"
        'Label149
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label149.Location = New System.Drawing.Point(3, 338)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(76, 13)
        Me.Label149.TabIndex = 624
        Me.Label149.Text = "Entrata Cassa"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'txtTipologiaECassa
        Me.txtTipologiaECassa.AcceptsReturn = True
        Me.txtTipologiaECassa.AcceptsTab = True
        Me.txtTipologiaECassa.BackColor = System.Drawing.SystemColors.Control
        Me.txtTipologiaECassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipologiaECassa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipologiaECassa.Location = New System.Drawing.Point(320, 338)
        Me.txtTipologiaECassa.MaxLength = 3276700
        Me.txtTipologiaECassa.Name = "txtTipologiaECassa"
        Me.txtTipologiaECassa.ReadOnly = True
        Me.txtTipologiaECassa.Size = New System.Drawing.Size(50, 22)
        Me.txtTipologiaECassa.TabIndex = 623
        Me.txtTipologiaECassa.Text = "Attività"
        Me.txtTipologiaECassa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'btnUscitaCassa
        Me.btnUscitaCassa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUscitaCassa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUscitaCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUscitaCassa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUscitaCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnUscitaCassa.Image = My.Resources.Resources.w10_search_25px
        Me.btnUscitaCassa.Location = New System.Drawing.Point(372, 302)
        Me.btnUscitaCassa.Name = "btnUscitaCassa"
        Me.btnUscitaCassa.Size = New System.Drawing.Size(30, 30)
        Me.btnUscitaCassa.TabIndex = 619
        Me.btnUscitaCassa.TabStop = False
        Me.btnUscitaCassa.UseVisualStyleBackColor = False
        'Label150
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label150.Location = New System.Drawing.Point(7, 306)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(70, 13)
        Me.Label150.TabIndex = 618
        Me.Label150.Text = "Uscita Cassa"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'txtDescrContropUCassa
        Me.txtDescrContropUCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContropUCassa.Location = New System.Drawing.Point(154, 306)
        Me.txtDescrContropUCassa.Name = "txtDescrContropUCassa"
        Me.txtDescrContropUCassa.ReadOnly = True
        Me.txtDescrContropUCassa.Size = New System.Drawing.Size(160, 22)
        Me.txtDescrContropUCassa.TabIndex = 617
        Me.txtDescrContropUCassa.Text = "Prelievo denaro dalla cassa"
        'txtCodContropUCassa
        Me.txtCodContropUCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodContropUCassa.Location = New System.Drawing.Point(81, 306)
        Me.txtCodContropUCassa.Name = "txtCodContropUCassa"
        Me.txtCodContropUCassa.ReadOnly = True
        Me.txtCodContropUCassa.Size = New System.Drawing.Size(67, 22)
        Me.txtCodContropUCassa.TabIndex = 614
        Me.txtCodContropUCassa.Text = "UCASSA"
        'txtTipologiaUCassa
        Me.txtTipologiaUCassa.AcceptsReturn = True
        Me.txtTipologiaUCassa.AcceptsTab = True
        Me.txtTipologiaUCassa.BackColor = System.Drawing.SystemColors.Control
        Me.txtTipologiaUCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipologiaUCassa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipologiaUCassa.Location = New System.Drawing.Point(320, 306)
        Me.txtTipologiaUCassa.MaxLength = 3276700
        Me.txtTipologiaUCassa.Name = "txtTipologiaUCassa"
        Me.txtTipologiaUCassa.ReadOnly = True
        Me.txtTipologiaUCassa.Size = New System.Drawing.Size(50, 22)
        Me.txtTipologiaUCassa.TabIndex = 621
        Me.txtTipologiaUCassa.Text = "Passività"
        Me.txtTipologiaUCassa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'btnEntrataCassa
        Me.btnEntrataCassa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEntrataCassa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEntrataCassa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEntrataCassa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEntrataCassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnEntrataCassa.Image = My.Resources.Resources.w10_search_25px
        Me.btnEntrataCassa.Location = New System.Drawing.Point(372, 334)
        Me.btnEntrataCassa.Name = "btnEntrataCassa"
        Me.btnEntrataCassa.Size = New System.Drawing.Size(30, 30)
        Me.btnEntrataCassa.TabIndex = 616
        Me.btnEntrataCassa.TabStop = False
        Me.btnEntrataCassa.UseVisualStyleBackColor = False
        'txtCodContropECassa
        Me.txtCodContropECassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodContropECassa.Location = New System.Drawing.Point(81, 338)
        Me.txtCodContropECassa.Name = "txtCodContropECassa"
        Me.txtCodContropECassa.ReadOnly = True
        Me.txtCodContropECassa.Size = New System.Drawing.Size(67, 22)
        Me.txtCodContropECassa.TabIndex = 613
        Me.txtCodContropECassa.Text = "ECASSA"
        'txtDescrContropECassa
        Me.txtDescrContropECassa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrContropECassa.Location = New System.Drawing.Point(154, 338)
        Me.txtDescrContropECassa.Name = "txtDescrContropECassa"
        Me.txtDescrContropECassa.ReadOnly = True
        Me.txtDescrContropECassa.Size = New System.Drawing.Size(160, 22)
        Me.txtDescrContropECassa.TabIndex = 615
        Me.txtDescrContropECassa.Text = "Versamento denaro in cassa"
        'Label148
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label148.Location = New System.Drawing.Point(3, 274)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(78, 13)
        Me.Label148.TabIndex = 612
        Me.Label148.Text = "Entrata Banca"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'txtTipologiaEBanca
        Me.txtTipologiaEBanca.AcceptsReturn = True
        Me.txtTipologiaEBanca.AcceptsTab = True
        Me.txtTipologiaEBanca.BackColor = System.Drawing.SystemColors.Control
        Me.txtTipologiaEBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipologiaEBanca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipologiaEBanca.Location = New System.Drawing.Point(320, 274)
        Me.txtTipologiaEBanca.MaxLength = 3276700
        Me.txtTipologiaEBanca.Name = "txtTipologiaEBanca"
        Me.txtTipologiaEBanca.ReadOnly = True
        Me.txtTipologiaEBanca.Size = New System.Drawing.Size(50, 22)
        Me.txtTipologiaEBanca.TabIndex = 611
        Me.txtTipologiaEBanca.Text = "Attività"
        Me.txtTipologiaEBanca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'btnUscitaBanca
        Me.btnUscitaBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUscitaBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUscitaBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUscitaBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUscitaBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnUscitaBanca.Image = My.Resources.Resources.w10_search_25px
        Me.btnUscitaBanca.Location = New System.Drawing.Point(372, 238)
        Me.btnUscitaBanca.Name = "btnUscitaBanca"
        Me.btnUscitaBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnUscitaBanca.TabIndex = 607
        Me.btnUscitaBanca.TabStop = False
        Me.btnUscitaBanca.UseVisualStyleBackColor = False
        'Label147
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Segoe UI", 8.25!)
    End Sub

End Class
