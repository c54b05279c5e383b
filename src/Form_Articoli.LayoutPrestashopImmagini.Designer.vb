Partial Class Form_Articoli
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        '
        'lblQtaCaricataAcquistata
        '
        Me.lblQtaCaricataAcquistata.ForeColor = System.Drawing.Color.Blue
        Me.lblQtaCaricataAcquistata.Location = New System.Drawing.Point(425, 519)
        Me.lblQtaCaricataAcquistata.Name = "lblQtaCaricataAcquistata"
        Me.lblQtaCaricataAcquistata.Size = New System.Drawing.Size(100, 20)
        Me.lblQtaCaricataAcquistata.TabIndex = 754
        Me.lblQtaCaricataAcquistata.Text = "0"
        Me.lblQtaCaricataAcquistata.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label81
        '
        Me.Label81.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(439, 490)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(72, 26)
        Me.Label81.TabIndex = 753
        Me.Label81.Text = "Qtà Caricata " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acquistata"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPrestashop
        '
        Me.TabPrestashop.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPrestashop.Controls.Add(Me.FlowPanelFiltri)
        Me.TabPrestashop.Location = New System.Drawing.Point(4, 40)
        Me.TabPrestashop.Name = "TabPrestashop"
        Me.TabPrestashop.Size = New System.Drawing.Size(1067, 546)
        Me.TabPrestashop.TabIndex = 1
        Me.TabPrestashop.Text = "E-COMMERCE PRESTASHOP"
        '
        'FlowPanelFiltri
        '
        Me.FlowPanelFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowPanelFiltri.BackColor = System.Drawing.Color.GhostWhite
        Me.FlowPanelFiltri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowPanelFiltri.Controls.Add(Me.Panel22)
        Me.FlowPanelFiltri.Controls.Add(Me.panProdottoCombinato)
        Me.FlowPanelFiltri.Controls.Add(Me.panImpostaProdottiECategorie)
        Me.FlowPanelFiltri.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowPanelFiltri.Location = New System.Drawing.Point(3, 3)
        Me.FlowPanelFiltri.Name = "FlowPanelFiltri"
        Me.FlowPanelFiltri.Size = New System.Drawing.Size(1061, 540)
        Me.FlowPanelFiltri.TabIndex = 1518
        Me.FlowPanelFiltri.WrapContents = False
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.panAssocVariantiSynero)
        Me.Panel22.Controls.Add(Me.Label132)
        Me.Panel22.Controls.Add(Me.Label73)
        Me.Panel22.Controls.Add(Me.opzEcommerceFalse)
        Me.Panel22.Controls.Add(Me.opzEcommerceTrue)
        Me.Panel22.Location = New System.Drawing.Point(3, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1048, 86)
        Me.Panel22.TabIndex = 1516
        '
        'panAssocVariantiSynero
        '
        Me.panAssocVariantiSynero.Controls.Add(Me.txt_id_attribute_group_size)
        Me.panAssocVariantiSynero.Controls.Add(Me.txtClasseAttribMisure)
        Me.panAssocVariantiSynero.Controls.Add(Me.Label135)
        Me.panAssocVariantiSynero.Controls.Add(Me.Label136)
        Me.panAssocVariantiSynero.Controls.Add(Me.txtGruppoAttribColore)
        Me.panAssocVariantiSynero.Controls.Add(Me.Label138)
        Me.panAssocVariantiSynero.Controls.Add(Me.txt_id_attribute_group_color)
        Me.panAssocVariantiSynero.Controls.Add(Me.btnClasseAttributi)
        Me.panAssocVariantiSynero.Controls.Add(Me.Label137)
        Me.panAssocVariantiSynero.Location = New System.Drawing.Point(555, 5)
        Me.panAssocVariantiSynero.Name = "panAssocVariantiSynero"
        Me.panAssocVariantiSynero.Size = New System.Drawing.Size(487, 75)
        Me.panAssocVariantiSynero.TabIndex = 1536
        '
        'txt_id_attribute_group_size
        '
        Me.txt_id_attribute_group_size.AcceptsReturn = True
        Me.txt_id_attribute_group_size.AcceptsTab = True
        Me.txt_id_attribute_group_size.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txt_id_attribute_group_size.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_attribute_group_size.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_id_attribute_group_size.Location = New System.Drawing.Point(327, 24)
        Me.txt_id_attribute_group_size.MaxLength = 3276700
        Me.txt_id_attribute_group_size.Name = "txt_id_attribute_group_size"
        Me.txt_id_attribute_group_size.ReadOnly = True
        Me.txt_id_attribute_group_size.Size = New System.Drawing.Size(35, 22)
        Me.txt_id_attribute_group_size.TabIndex = 1531
        '
        'txtClasseAttribMisure
        '
        Me.txtClasseAttribMisure.AcceptsReturn = True
        Me.txtClasseAttribMisure.AcceptsTab = True
        Me.txtClasseAttribMisure.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtClasseAttribMisure.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClasseAttribMisure.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClasseAttribMisure.Location = New System.Drawing.Point(163, 23)
        Me.txtClasseAttribMisure.MaxLength = 3276700
        Me.txtClasseAttribMisure.Name = "txtClasseAttribMisure"
        Me.txtClasseAttribMisure.ReadOnly = True
        Me.txtClasseAttribMisure.Size = New System.Drawing.Size(162, 22)
        Me.txtClasseAttribMisure.TabIndex = 1521
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(1, 26)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(156, 13)
        Me.Label135.TabIndex = 1524
        Me.Label135.Text = "Tipologia: Taglie, Misure, ecc."
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(68, 51)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(90, 13)
        Me.Label136.TabIndex = 1520
        Me.Label136.Text = "Tipologia: colori"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtGruppoAttribColore
        '
        Me.txtGruppoAttribColore.AcceptsReturn = True
        Me.txtGruppoAttribColore.AcceptsTab = True
        Me.txtGruppoAttribColore.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtGruppoAttribColore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGruppoAttribColore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGruppoAttribColore.Location = New System.Drawing.Point(163, 48)
        Me.txtGruppoAttribColore.MaxLength = 3276700
        Me.txtGruppoAttribColore.Name = "txtGruppoAttribColore"
        Me.txtGruppoAttribColore.ReadOnly = True
        Me.txtGruppoAttribColore.Size = New System.Drawing.Size(162, 22)
        Me.txtGruppoAttribColore.TabIndex = 1519
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(164, 7)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(47, 13)
        Me.Label138.TabIndex = 1530
        Me.Label138.Text = "Gruppo"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt_id_attribute_group_color
        '
        Me.txt_id_attribute_group_color.AcceptsReturn = True
        Me.txt_id_attribute_group_color.AcceptsTab = True
        Me.txt_id_attribute_group_color.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txt_id_attribute_group_color.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_attribute_group_color.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_id_attribute_group_color.Location = New System.Drawing.Point(327, 49)
        Me.txt_id_attribute_group_color.MaxLength = 3276700
        Me.txt_id_attribute_group_color.Name = "txt_id_attribute_group_color"
        Me.txt_id_attribute_group_color.ReadOnly = True
        Me.txt_id_attribute_group_color.Size = New System.Drawing.Size(35, 22)
        Me.txt_id_attribute_group_color.TabIndex = 1528
        '
        'btnClasseAttributi
        '
        Me.btnClasseAttributi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClasseAttributi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClasseAttributi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClasseAttributi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClasseAttributi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClasseAttributi.Location = New System.Drawing.Point(368, 27)
        Me.btnClasseAttributi.Name = "btnClasseAttributi"
        Me.btnClasseAttributi.Size = New System.Drawing.Size(110, 40)
        Me.btnClasseAttributi.TabIndex = 1523
        Me.btnClasseAttributi.TabStop = False
        Me.btnClasseAttributi.Text = "Associa Classe Attributi"
        Me.btnClasseAttributi.UseVisualStyleBackColor = False
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(327, 8)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(18, 13)
        Me.Label137.TabIndex = 1529
        Me.Label137.Text = "ID"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(21, 31)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(194, 13)
        Me.Label132.TabIndex = 1518
        Me.Label132.Text = "Imposta come prodotto E-Commerce"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(3, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(319, 20)
        Me.Label73.TabIndex = 1517
        Me.Label73.Text = "IMPOSTAZIONI E-COMMERCE PRESTA SHOP"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opzEcommerceFalse
        '
        Me.opzEcommerceFalse.AutoSize = True
        Me.opzEcommerceFalse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEcommerceFalse.Location = New System.Drawing.Point(85, 51)
        Me.opzEcommerceFalse.Name = "opzEcommerceFalse"
        Me.opzEcommerceFalse.Size = New System.Drawing.Size(40, 17)
        Me.opzEcommerceFalse.TabIndex = 1517
        Me.opzEcommerceFalse.Text = "No"
        Me.opzEcommerceFalse.UseVisualStyleBackColor = True
        '
        'opzEcommerceTrue
        '
        Me.opzEcommerceTrue.AutoSize = True
        Me.opzEcommerceTrue.Checked = True
        Me.opzEcommerceTrue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEcommerceTrue.Location = New System.Drawing.Point(26, 51)
        Me.opzEcommerceTrue.Name = "opzEcommerceTrue"
        Me.opzEcommerceTrue.Size = New System.Drawing.Size(34, 17)
        Me.opzEcommerceTrue.TabIndex = 1516
        Me.opzEcommerceTrue.TabStop = True
        Me.opzEcommerceTrue.Text = "Si"
        Me.opzEcommerceTrue.UseVisualStyleBackColor = True
        '
        'panProdottoCombinato
        '
        Me.panProdottoCombinato.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panProdottoCombinato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panProdottoCombinato.Controls.Add(Me.lblPulisciAttributoSize)
        Me.panProdottoCombinato.Controls.Add(Me.Label134)
        Me.panProdottoCombinato.Controls.Add(Me.lblPulisciAttributoColore)
        Me.panProdottoCombinato.Controls.Add(Me.btnAssociaAttributo)
        Me.panProdottoCombinato.Controls.Add(Me.lblPulisciProdottoPadre)
        Me.panProdottoCombinato.Controls.Add(Me.btnCodProdottoCombinato)
        Me.panProdottoCombinato.Controls.Add(Me.Label66)
        Me.panProdottoCombinato.Controls.Add(Me.txtIDAttGroupSize)
        Me.panProdottoCombinato.Controls.Add(Me.Label65)
        Me.panProdottoCombinato.Controls.Add(Me.txtIDAttrSize)
        Me.panProdottoCombinato.Controls.Add(Me.txtDescrizCombinato)
        Me.panProdottoCombinato.Controls.Add(Me.Label103)
        Me.panProdottoCombinato.Controls.Add(Me.txtIDProdComb)
        Me.panProdottoCombinato.Controls.Add(Me.txtIDAttGroupColor)
        Me.panProdottoCombinato.Controls.Add(Me.txtIDAttrColore)
        Me.panProdottoCombinato.Controls.Add(Me.Label91)
        Me.panProdottoCombinato.Controls.Add(Me.Label64)
        Me.panProdottoCombinato.Controls.Add(Me.Label67)
        Me.panProdottoCombinato.Controls.Add(Me.Label63)
        Me.panProdottoCombinato.Controls.Add(Me.txtAttrSize)
        Me.panProdottoCombinato.Controls.Add(Me.txtCodProdCombinato)
        Me.panProdottoCombinato.Controls.Add(Me.Label50)
        Me.panProdottoCombinato.Controls.Add(Me.txtAttrColore)
        Me.panProdottoCombinato.Location = New System.Drawing.Point(3, 95)
        Me.panProdottoCombinato.Name = "panProdottoCombinato"
        Me.panProdottoCombinato.Size = New System.Drawing.Size(1048, 172)
        Me.panProdottoCombinato.TabIndex = 1519
        Me.panProdottoCombinato.Visible = False
        '
        'lblPulisciAttributoSize
        '
        Me.lblPulisciAttributoSize.AutoSize = True
        Me.lblPulisciAttributoSize.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulisciAttributoSize.Location = New System.Drawing.Point(301, 128)
        Me.lblPulisciAttributoSize.Name = "lblPulisciAttributoSize"
        Me.lblPulisciAttributoSize.Size = New System.Drawing.Size(39, 13)
        Me.lblPulisciAttributoSize.TabIndex = 1519
        Me.lblPulisciAttributoSize.TabStop = True
        Me.lblPulisciAttributoSize.Text = "Pulisci"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(3, 4)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(411, 20)
        Me.Label134.TabIndex = 1517
        Me.Label134.Text = "IMPOSTAZIONI E-COMMERCE PRESTA SHOP - ATTRIBUTI"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPulisciAttributoColore
        '
        Me.lblPulisciAttributoColore.AutoSize = True
        Me.lblPulisciAttributoColore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulisciAttributoColore.Location = New System.Drawing.Point(301, 88)
        Me.lblPulisciAttributoColore.Name = "lblPulisciAttributoColore"
        Me.lblPulisciAttributoColore.Size = New System.Drawing.Size(39, 13)
        Me.lblPulisciAttributoColore.TabIndex = 1518
        Me.lblPulisciAttributoColore.TabStop = True
        Me.lblPulisciAttributoColore.Text = "Pulisci"
        '
        'btnAssociaAttributo
        '
        Me.btnAssociaAttributo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAssociaAttributo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssociaAttributo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssociaAttributo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssociaAttributo.ForeColor = System.Drawing.Color.Black
        Me.btnAssociaAttributo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssociaAttributo.Location = New System.Drawing.Point(552, 117)
        Me.btnAssociaAttributo.Name = "btnAssociaAttributo"
        Me.btnAssociaAttributo.Size = New System.Drawing.Size(110, 40)
        Me.btnAssociaAttributo.TabIndex = 1516
        Me.btnAssociaAttributo.Text = "Associa Attributo"
        Me.btnAssociaAttributo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAssociaAttributo.UseVisualStyleBackColor = False
        '
        'lblPulisciProdottoPadre
        '
        Me.lblPulisciProdottoPadre.AutoSize = True
        Me.lblPulisciProdottoPadre.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulisciProdottoPadre.Location = New System.Drawing.Point(715, 39)
        Me.lblPulisciProdottoPadre.Name = "lblPulisciProdottoPadre"
        Me.lblPulisciProdottoPadre.Size = New System.Drawing.Size(39, 13)
        Me.lblPulisciProdottoPadre.TabIndex = 1517
        Me.lblPulisciProdottoPadre.TabStop = True
        Me.lblPulisciProdottoPadre.Text = "Pulisci"
        '
        'btnCodProdottoCombinato
        '
        Me.btnCodProdottoCombinato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCodProdottoCombinato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCodProdottoCombinato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCodProdottoCombinato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCodProdottoCombinato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCodProdottoCombinato.Image = My.Resources.Resources.w10_search_25px
        Me.btnCodProdottoCombinato.Location = New System.Drawing.Point(837, 51)
        Me.btnCodProdottoCombinato.Name = "btnCodProdottoCombinato"
        Me.btnCodProdottoCombinato.Size = New System.Drawing.Size(30, 30)
        Me.btnCodProdottoCombinato.TabIndex = 0
        Me.btnCodProdottoCombinato.TabStop = False
        Me.btnCodProdottoCombinato.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(19, 39)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(151, 13)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "Codice Prodotto Combinato"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDAttGroupSize
        '
        Me.txtIDAttGroupSize.AcceptsReturn = True
        Me.txtIDAttGroupSize.AcceptsTab = True
        Me.txtIDAttGroupSize.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDAttGroupSize.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAttGroupSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDAttGroupSize.Location = New System.Drawing.Point(455, 144)
        Me.txtIDAttGroupSize.MaxLength = 3276700
        Me.txtIDAttGroupSize.Name = "txtIDAttGroupSize"
        Me.txtIDAttGroupSize.ReadOnly = True
        Me.txtIDAttGroupSize.Size = New System.Drawing.Size(84, 22)
        Me.txtIDAttGroupSize.TabIndex = 8
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(75, 88)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(54, 13)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "Attributo"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDAttrSize
        '
        Me.txtIDAttrSize.AcceptsReturn = True
        Me.txtIDAttrSize.AcceptsTab = True
        Me.txtIDAttrSize.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDAttrSize.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAttrSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDAttrSize.Location = New System.Drawing.Point(352, 144)
        Me.txtIDAttrSize.MaxLength = 3276700
        Me.txtIDAttrSize.Name = "txtIDAttrSize"
        Me.txtIDAttrSize.ReadOnly = True
        Me.txtIDAttrSize.Size = New System.Drawing.Size(97, 22)
        Me.txtIDAttrSize.TabIndex = 7
        '
        'txtDescrizCombinato
        '
        Me.txtDescrizCombinato.AcceptsReturn = True
        Me.txtDescrizCombinato.AcceptsTab = True
        Me.txtDescrizCombinato.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDescrizCombinato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizCombinato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescrizCombinato.Location = New System.Drawing.Point(183, 55)
        Me.txtDescrizCombinato.MaxLength = 3276700
        Me.txtDescrizCombinato.Name = "txtDescrizCombinato"
        Me.txtDescrizCombinato.ReadOnly = True
        Me.txtDescrizCombinato.Size = New System.Drawing.Size(569, 22)
        Me.txtDescrizCombinato.TabIndex = 0
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(37, 149)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(28, 13)
        Me.Label103.TabIndex = 6
        Me.Label103.Text = "SIZE"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDProdComb
        '
        Me.txtIDProdComb.AcceptsReturn = True
        Me.txtIDProdComb.AcceptsTab = True
        Me.txtIDProdComb.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDProdComb.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDProdComb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDProdComb.Location = New System.Drawing.Point(758, 55)
        Me.txtIDProdComb.MaxLength = 3276700
        Me.txtIDProdComb.Name = "txtIDProdComb"
        Me.txtIDProdComb.ReadOnly = True
        Me.txtIDProdComb.Size = New System.Drawing.Size(73, 22)
        Me.txtIDProdComb.TabIndex = 0
        '
        'txtIDAttGroupColor
        '
        Me.txtIDAttGroupColor.AcceptsReturn = True
        Me.txtIDAttGroupColor.AcceptsTab = True
        Me.txtIDAttGroupColor.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDAttGroupColor.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAttGroupColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDAttGroupColor.Location = New System.Drawing.Point(455, 104)
        Me.txtIDAttGroupColor.MaxLength = 3276700
        Me.txtIDAttGroupColor.Name = "txtIDAttGroupColor"
        Me.txtIDAttGroupColor.ReadOnly = True
        Me.txtIDAttGroupColor.Size = New System.Drawing.Size(84, 22)
        Me.txtIDAttGroupColor.TabIndex = 5
        '
        'txtIDAttrColore
        '
        Me.txtIDAttrColore.AcceptsReturn = True
        Me.txtIDAttrColore.AcceptsTab = True
        Me.txtIDAttrColore.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDAttrColore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAttrColore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDAttrColore.Location = New System.Drawing.Point(352, 104)
        Me.txtIDAttrColore.MaxLength = 3276700
        Me.txtIDAttrColore.Name = "txtIDAttrColore"
        Me.txtIDAttrColore.ReadOnly = True
        Me.txtIDAttrColore.Size = New System.Drawing.Size(97, 22)
        Me.txtIDAttrColore.TabIndex = 0
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(452, 88)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(61, 13)
        Me.Label91.TabIndex = 4
        Me.Label91.Text = "ID Gruppo"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(772, 39)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(45, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "ID Cod."
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(349, 88)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 13)
        Me.Label67.TabIndex = 3
        Me.Label67.Text = "ID Attributo"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(182, 39)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(213, 13)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "Descrizione Prodotto Combinato (Padre)"
        '
        'txtAttrSize
        '
        Me.txtAttrSize.AcceptsReturn = True
        Me.txtAttrSize.AcceptsTab = True
        Me.txtAttrSize.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtAttrSize.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttrSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttrSize.Location = New System.Drawing.Point(75, 144)
        Me.txtAttrSize.MaxLength = 3276700
        Me.txtAttrSize.Name = "txtAttrSize"
        Me.txtAttrSize.ReadOnly = True
        Me.txtAttrSize.Size = New System.Drawing.Size(266, 22)
        Me.txtAttrSize.TabIndex = 2
        '
        'txtCodProdCombinato
        '
        Me.txtCodProdCombinato.AcceptsReturn = True
        Me.txtCodProdCombinato.AcceptsTab = True
        Me.txtCodProdCombinato.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCodProdCombinato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodProdCombinato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodProdCombinato.Location = New System.Drawing.Point(20, 55)
        Me.txtCodProdCombinato.MaxLength = 3276700
        Me.txtCodProdCombinato.Name = "txtCodProdCombinato"
        Me.txtCodProdCombinato.ReadOnly = True
        Me.txtCodProdCombinato.Size = New System.Drawing.Size(157, 22)
        Me.txtCodProdCombinato.TabIndex = 0
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(21, 109)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(50, 13)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "COLORE"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAttrColore
        '
        Me.txtAttrColore.AcceptsReturn = True
        Me.txtAttrColore.AcceptsTab = True
        Me.txtAttrColore.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtAttrColore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttrColore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttrColore.Location = New System.Drawing.Point(75, 104)
        Me.txtAttrColore.MaxLength = 3276700
        Me.txtAttrColore.Name = "txtAttrColore"
        Me.txtAttrColore.ReadOnly = True
        Me.txtAttrColore.Size = New System.Drawing.Size(266, 22)
        Me.txtAttrColore.TabIndex = 0
        '
        'panImpostaProdottiECategorie
        '
        Me.panImpostaProdottiECategorie.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panImpostaProdottiECategorie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panImpostaProdottiECategorie.Controls.Add(Me.lblPulisciDescrizioneLunga)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.lblPulisciDescrizioneBreve)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.Label133)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.btnCategECommerce)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.Label105)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.txtDescrizioneBreve)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.txtIDCategEcommerce)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.txtCategECommerce)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.Label130)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.Label43)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.Label104)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.txtNomeProdotto)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.txtDescrizioneLunga)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.Label129)
        Me.panImpostaProdottiECategorie.Controls.Add(Me.lblPulisciAttributoCategoria)
        Me.panImpostaProdottiECategorie.Location = New System.Drawing.Point(3, 273)
        Me.panImpostaProdottiECategorie.Name = "panImpostaProdottiECategorie"
        Me.panImpostaProdottiECategorie.Size = New System.Drawing.Size(1048, 262)
        Me.panImpostaProdottiECategorie.TabIndex = 1520
        '
        'lblPulisciDescrizioneLunga
        '
        Me.lblPulisciDescrizioneLunga.AutoSize = True
        Me.lblPulisciDescrizioneLunga.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulisciDescrizioneLunga.Location = New System.Drawing.Point(981, 151)
        Me.lblPulisciDescrizioneLunga.Name = "lblPulisciDescrizioneLunga"
        Me.lblPulisciDescrizioneLunga.Size = New System.Drawing.Size(39, 13)
        Me.lblPulisciDescrizioneLunga.TabIndex = 1521
        Me.lblPulisciDescrizioneLunga.TabStop = True
        Me.lblPulisciDescrizioneLunga.Text = "Pulisci"
        '
        'lblPulisciDescrizioneBreve
        '
        Me.lblPulisciDescrizioneBreve.AutoSize = True
        Me.lblPulisciDescrizioneBreve.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulisciDescrizioneBreve.Location = New System.Drawing.Point(367, 151)
        Me.lblPulisciDescrizioneBreve.Name = "lblPulisciDescrizioneBreve"
        Me.lblPulisciDescrizioneBreve.Size = New System.Drawing.Size(39, 13)
        Me.lblPulisciDescrizioneBreve.TabIndex = 1527
        Me.lblPulisciDescrizioneBreve.TabStop = True
        Me.lblPulisciDescrizioneBreve.Text = "Pulisci"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label133.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(3, 4)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(504, 20)
        Me.Label133.TabIndex = 1517
        Me.Label133.Text = "IMPOSTAZIONI E-COMMERCE PRESTA SHOP - PRODOTTI E CATEGORIE"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCategECommerce
        '
        Me.btnCategECommerce.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCategECommerce.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategECommerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategECommerce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategECommerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategECommerce.Location = New System.Drawing.Point(663, 39)
        Me.btnCategECommerce.Name = "btnCategECommerce"
        Me.btnCategECommerce.Size = New System.Drawing.Size(110, 40)
        Me.btnCategECommerce.TabIndex = 1517
        Me.btnCategECommerce.TabStop = False
        Me.btnCategECommerce.Text = "Associa Categorie"
        Me.btnCategECommerce.UseVisualStyleBackColor = False
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(593, 39)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(54, 13)
        Me.Label105.TabIndex = 4
        Me.Label105.Text = "ID Categ."
        '
        'txtDescrizioneBreve
        '
        Me.txtDescrizioneBreve.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDescrizioneBreve.Location = New System.Drawing.Point(9, 167)
        Me.txtDescrizioneBreve.Multiline = True
        Me.txtDescrizioneBreve.Name = "txtDescrizioneBreve"
        Me.txtDescrizioneBreve.Size = New System.Drawing.Size(397, 80)
        Me.txtDescrizioneBreve.TabIndex = 1526
        '
        'txtIDCategEcommerce
        '
        Me.txtIDCategEcommerce.AcceptsReturn = True
        Me.txtIDCategEcommerce.AcceptsTab = True
        Me.txtIDCategEcommerce.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDCategEcommerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCategEcommerce.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDCategEcommerce.Location = New System.Drawing.Point(584, 55)
        Me.txtIDCategEcommerce.MaxLength = 3276700
        Me.txtIDCategEcommerce.Name = "txtIDCategEcommerce"
        Me.txtIDCategEcommerce.ReadOnly = True
        Me.txtIDCategEcommerce.Size = New System.Drawing.Size(73, 22)
        Me.txtIDCategEcommerce.TabIndex = 3
        '
        'txtCategECommerce
        '
        Me.txtCategECommerce.AcceptsReturn = True
        Me.txtCategECommerce.AcceptsTab = True
        Me.txtCategECommerce.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCategECommerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategECommerce.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCategECommerce.Location = New System.Drawing.Point(9, 55)
        Me.txtCategECommerce.MaxLength = 3276700
        Me.txtCategECommerce.Name = "txtCategECommerce"
        Me.txtCategECommerce.ReadOnly = True
        Me.txtCategECommerce.Size = New System.Drawing.Size(569, 22)
        Me.txtCategECommerce.TabIndex = 1
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(8, 151)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(153, 13)
        Me.Label130.TabIndex = 1525
        Me.Label130.Text = "Descrizione breve (riepilogo)"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(412, 151)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(99, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Descrizione lunga"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(8, 39)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(111, 13)
        Me.Label104.TabIndex = 2
        Me.Label104.Text = "Categoria principale"
        '
        'txtNomeProdotto
        '
        Me.txtNomeProdotto.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtNomeProdotto.Location = New System.Drawing.Point(9, 108)
        Me.txtNomeProdotto.Multiline = True
        Me.txtNomeProdotto.Name = "txtNomeProdotto"
        Me.txtNomeProdotto.Size = New System.Drawing.Size(1020, 28)
        Me.txtNomeProdotto.TabIndex = 1523
        '
        'txtDescrizioneLunga
        '
        Me.txtDescrizioneLunga.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDescrizioneLunga.Location = New System.Drawing.Point(412, 167)
        Me.txtDescrizioneLunga.Multiline = True
        Me.txtDescrizioneLunga.Name = "txtDescrizioneLunga"
        Me.txtDescrizioneLunga.Size = New System.Drawing.Size(617, 80)
        Me.txtDescrizioneLunga.TabIndex = 1520
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(8, 90)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(87, 13)
        Me.Label129.TabIndex = 1522
        Me.Label129.Text = "Nome prodotto"
        '
        'lblPulisciAttributoCategoria
        '
        Me.lblPulisciAttributoCategoria.AutoSize = True
        Me.lblPulisciAttributoCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulisciAttributoCategoria.Location = New System.Drawing.Point(534, 39)
        Me.lblPulisciAttributoCategoria.Name = "lblPulisciAttributoCategoria"
        Me.lblPulisciAttributoCategoria.Size = New System.Drawing.Size(39, 13)
        Me.lblPulisciAttributoCategoria.TabIndex = 1519
        Me.lblPulisciAttributoCategoria.TabStop = True
        Me.lblPulisciAttributoCategoria.Text = "Pulisci"
        '
        'TabImmaginiProdotto
        '
        Me.TabImmaginiProdotto.Controls.Add(Me.lblPathFolderImage)
        Me.TabImmaginiProdotto.Controls.Add(Me.lblEticFolderImage)
        Me.TabImmaginiProdotto.Controls.Add(Me.dgImmaginiProdotto)
        Me.TabImmaginiProdotto.Controls.Add(Me.lblElencoImmagini)
        Me.TabImmaginiProdotto.Controls.Add(Me.Panel16)
        Me.TabImmaginiProdotto.Controls.Add(Me.picImageProduct)
        Me.TabImmaginiProdotto.Location = New System.Drawing.Point(4, 40)
        Me.TabImmaginiProdotto.Name = "TabImmaginiProdotto"
        Me.TabImmaginiProdotto.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImmaginiProdotto.Size = New System.Drawing.Size(1067, 546)
        Me.TabImmaginiProdotto.TabIndex = 2
        Me.TabImmaginiProdotto.Text = "IMMAGINI PRODOTTO"
        Me.TabImmaginiProdotto.UseVisualStyleBackColor = True
        '
        'lblPathFolderImage
        '
        Me.lblPathFolderImage.AutoSize = True
        Me.lblPathFolderImage.Location = New System.Drawing.Point(395, 10)
        Me.lblPathFolderImage.Name = "lblPathFolderImage"
        Me.lblPathFolderImage.Size = New System.Drawing.Size(107, 13)
        Me.lblPathFolderImage.TabIndex = 1005
        Me.lblPathFolderImage.Text = "lblPathFolderImage"
        Me.lblPathFolderImage.Visible = False
        '
        'lblEticFolderImage
        '
        Me.lblEticFolderImage.AutoSize = True
        Me.lblEticFolderImage.BackColor = System.Drawing.Color.Transparent
        Me.lblEticFolderImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEticFolderImage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEticFolderImage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEticFolderImage.Location = New System.Drawing.Point(216, 9)
        Me.lblEticFolderImage.Name = "lblEticFolderImage"
        Me.lblEticFolderImage.Size = New System.Drawing.Size(176, 15)
        Me.lblEticFolderImage.TabIndex = 1004
        Me.lblEticFolderImage.Text = "Percorso salvataggio immagine:"
        Me.lblEticFolderImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgImmaginiProdotto
        '
        Me.dgImmaginiProdotto.AllowUserToAddRows = False
        Me.dgImmaginiProdotto.AllowUserToDeleteRows = False
        Me.dgImmaginiProdotto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgImmaginiProdotto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_image, Me.Id_Articolo, Me.Id_Attributo, Me.DataGridViewTextBoxColumn92, Me.name_IMG, Me.cover})
        Me.dgImmaginiProdotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgImmaginiProdotto.Location = New System.Drawing.Point(10, 29)
        Me.dgImmaginiProdotto.MultiSelect = False
        Me.dgImmaginiProdotto.Name = "dgImmaginiProdotto"
        Me.dgImmaginiProdotto.ReadOnly = True
        Me.dgImmaginiProdotto.RowHeadersVisible = False
        Me.dgImmaginiProdotto.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
        Me.dgImmaginiProdotto.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgImmaginiProdotto.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgImmaginiProdotto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgImmaginiProdotto.Size = New System.Drawing.Size(559, 458)
        Me.dgImmaginiProdotto.TabIndex = 1003
        '
        'Id_image
        '
        Me.Id_image.DataPropertyName = "Id_image"
        Me.Id_image.HeaderText = "Id_image"
        Me.Id_image.Name = "Id_image"
        Me.Id_image.ReadOnly = True
        Me.Id_image.Visible = False
        Me.Id_image.Width = 60
        '
        'Id_Articolo
        '
        Me.Id_Articolo.DataPropertyName = "Id_Articolo"
        Me.Id_Articolo.HeaderText = "Id_Articolo"
        Me.Id_Articolo.Name = "Id_Articolo"
        Me.Id_Articolo.ReadOnly = True
        Me.Id_Articolo.Visible = False
        '
        'Id_Attributo
        '
        Me.Id_Attributo.DataPropertyName = "Id_Attributo"
        Me.Id_Attributo.HeaderText = "Id_Attributo"
        Me.Id_Attributo.Name = "Id_Attributo"
        Me.Id_Attributo.ReadOnly = True
        Me.Id_Attributo.Visible = False
        Me.Id_Attributo.Width = 80
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.DataPropertyName = "Barcode"
        Me.DataGridViewTextBoxColumn92.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.ReadOnly = True
        Me.DataGridViewTextBoxColumn92.Visible = False
        Me.DataGridViewTextBoxColumn92.Width = 60
        '
        'name_IMG
        '
        Me.name_IMG.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.name_IMG.DataPropertyName = "name"
        Me.name_IMG.HeaderText = "Nome file immagine"
        Me.name_IMG.Name = "name_IMG"
        Me.name_IMG.ReadOnly = True
        Me.name_IMG.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.name_IMG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cover
        '
        Me.cover.DataPropertyName = "cover"
        Me.cover.HeaderText = "Predefinita di copertina"
        Me.cover.Name = "cover"
        Me.cover.ReadOnly = True
        '
        'lblElencoImmagini
        '
        Me.lblElencoImmagini.AutoSize = True
        Me.lblElencoImmagini.BackColor = System.Drawing.Color.Transparent
        Me.lblElencoImmagini.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblElencoImmagini.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElencoImmagini.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblElencoImmagini.Location = New System.Drawing.Point(13, 9)
        Me.lblElencoImmagini.Name = "lblElencoImmagini"
        Me.lblElencoImmagini.Size = New System.Drawing.Size(181, 15)
        Me.lblElencoImmagini.TabIndex = 1001
        Me.lblElencoImmagini.Text = "ELENCO IMMAGINI PRODOTTO"
        Me.lblElencoImmagini.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel16.Controls.Add(Me.btnAddImageProduct)
        Me.Panel16.Controls.Add(Me.btnEliminaImgAllegata)
        Me.Panel16.Controls.Add(Me.btnMostraImmagine)
        Me.Panel16.Controls.Add(Me.btnVIsPercorso)
        Me.Panel16.Controls.Add(Me.btnAcquisisci)
        Me.Panel16.Location = New System.Drawing.Point(6, 493)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1055, 47)
        Me.Panel16.TabIndex = 710
        '
        'btnAddImageProduct
        '
        Me.btnAddImageProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddImageProduct.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAddImageProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddImageProduct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddImageProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddImageProduct.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddImageProduct.ForeColor = System.Drawing.Color.Black
        Me.btnAddImageProduct.Image = My.Resources.Resources.w10import_32px
        Me.btnAddImageProduct.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddImageProduct.Location = New System.Drawing.Point(10, 5)
        Me.btnAddImageProduct.Name = "btnAddImageProduct"
        Me.btnAddImageProduct.Size = New System.Drawing.Size(110, 36)
        Me.btnAddImageProduct.TabIndex = 24
        Me.btnAddImageProduct.Text = "     Importa immagine"
        Me.btnAddImageProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddImageProduct.UseVisualStyleBackColor = False
        '
        'btnEliminaImgAllegata
        '
        Me.btnEliminaImgAllegata.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEliminaImgAllegata.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaImgAllegata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaImgAllegata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaImgAllegata.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaImgAllegata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminaImgAllegata.ForeColor = System.Drawing.Color.Black
        Me.btnEliminaImgAllegata.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnEliminaImgAllegata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaImgAllegata.Location = New System.Drawing.Point(133, 5)
        Me.btnEliminaImgAllegata.Name = "btnEliminaImgAllegata"
        Me.btnEliminaImgAllegata.Size = New System.Drawing.Size(110, 36)
        Me.btnEliminaImgAllegata.TabIndex = 25
        Me.btnEliminaImgAllegata.Text = "    Elimina"
        Me.btnEliminaImgAllegata.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaImgAllegata.UseVisualStyleBackColor = False
        '
        'btnMostraImmagine
        '
        Me.btnMostraImmagine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMostraImmagine.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMostraImmagine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMostraImmagine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMostraImmagine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMostraImmagine.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMostraImmagine.ForeColor = System.Drawing.Color.Black
        Me.btnMostraImmagine.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnMostraImmagine.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMostraImmagine.Location = New System.Drawing.Point(256, 5)
        Me.btnMostraImmagine.Name = "btnMostraImmagine"
        Me.btnMostraImmagine.Size = New System.Drawing.Size(110, 36)
        Me.btnMostraImmagine.TabIndex = 26
        Me.btnMostraImmagine.Text = "Visualizza"
        Me.btnMostraImmagine.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnMostraImmagine, "Visualizza Allegato")
        Me.btnMostraImmagine.UseVisualStyleBackColor = False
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
        Me.btnAcquisisci.Visible = False
        '
        'picImageProduct
        '
        Me.picImageProduct.BackColor = System.Drawing.Color.Gainsboro
        Me.picImageProduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImageProduct.Location = New System.Drawing.Point(572, 29)
        Me.picImageProduct.Name = "picImageProduct"
        Me.picImageProduct.Size = New System.Drawing.Size(489, 458)
        Me.picImageProduct.TabIndex = 1002
        Me.picImageProduct.TabStop = False
        '
        'dteDataIns
        '
        Me.dteDataIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataIns.Location = New System.Drawing.Point(756, 9)
        Me.dteDataIns.Name = "dteDataIns"
        Me.dteDataIns.Size = New System.Drawing.Size(30, 22)
        Me.dteDataIns.TabIndex = 0
        Me.dteDataIns.Visible = False
        '
        'Panel0
        '
        Me.Panel0.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel0.Controls.Add(Me.btnReimpostaSchede)
        Me.Panel0.Controls.Add(Me.btnPrevious)
        Me.Panel0.Controls.Add(Me.btnFirst)
        Me.Panel0.Controls.Add(Me.btnNext)
        Me.Panel0.Controls.Add(Me.btnLast)
        Me.Panel0.Controls.Add(Me.txtPosRec)
        Me.Panel0.Controls.Add(Me.lblRicercaPer)
        Me.Panel0.Controls.Add(Me.dteDataIns)
        Me.Panel0.Controls.Add(Me.PanRicerca)
        Me.Panel0.Controls.Add(Me.lblRicerca)
        Me.Panel0.Controls.Add(Me.dteDataOdierna)
        Me.Panel0.Controls.Add(Me.lblNumArt)
        Me.Panel0.Controls.Add(Me.btnSelArticoli)
        Me.Panel0.Controls.Add(Me.Label29)
        Me.Panel0.Controls.Add(Me.txtRicerca)
        Me.Panel0.Location = New System.Drawing.Point(6, 3)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(1075, 54)
        Me.Panel0.TabIndex = 0
        '
        'btnReimpostaSchede
        '
        Me.btnReimpostaSchede.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnReimpostaSchede.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReimpostaSchede.Location = New System.Drawing.Point(658, 27)
        Me.btnReimpostaSchede.Name = "btnReimpostaSchede"
        Me.btnReimpostaSchede.Size = New System.Drawing.Size(92, 25)
        Me.btnReimpostaSchede.TabIndex = 739
        Me.btnReimpostaSchede.Text = "Config schede"
        Me.btnReimpostaSchede.UseVisualStyleBackColor = False
        Me.btnReimpostaSchede.Visible = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.Black
        Me.btnPrevious.Image = My.Resources.Resources.w10_arrow_sort_left_25px
        Me.btnPrevious.Location = New System.Drawing.Point(319, 3)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(60, 22)
        Me.btnPrevious.TabIndex = 737
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.GhostWhite
        Me.btnFirst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.Black
        Me.btnFirst.Image = My.Resources.Resources.w10_arrow_skip_to_start_25px
        Me.btnFirst.Location = New System.Drawing.Point(259, 3)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(60, 22)
        Me.btnFirst.TabIndex = 736
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Image = My.Resources.Resources.w10_arrow_sort_right_25px
        Me.btnNext.Location = New System.Drawing.Point(477, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(60, 22)
        Me.btnNext.TabIndex = 735
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.Black
        Me.btnLast.Image = My.Resources.Resources.w10_arrow_end_25px
        Me.btnLast.Location = New System.Drawing.Point(537, 3)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(60, 22)
        Me.btnLast.TabIndex = 734
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'txtPosRec
        '
        Me.txtPosRec.BackColor = System.Drawing.Color.GhostWhite
        Me.txtPosRec.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPosRec.ForeColor = System.Drawing.Color.Blue
    End Sub

End Class
