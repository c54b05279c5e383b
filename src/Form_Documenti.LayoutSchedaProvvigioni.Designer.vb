Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Documenti))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox9.Controls.Add(Me.btnCalcolaProvv)
        Me.GroupBox9.Controls.Add(Me.opzLiquidata)
        Me.GroupBox9.Controls.Add(Me.lblDataLiquidazione)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.dteDataLiquidazione)
        Me.GroupBox9.Controls.Add(Me.txtDataLiquidazione)
        Me.GroupBox9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox9.Location = New System.Drawing.Point(483, 267)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(599, 203)
        Me.GroupBox9.TabIndex = 724
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Stato Liquidazione"
        '
        'btnCalcolaProvv
        '
        Me.btnCalcolaProvv.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCalcolaProvv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCalcolaProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalcolaProvv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalcolaProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcolaProvv.ForeColor = System.Drawing.Color.Black
        Me.btnCalcolaProvv.Image = My.Resources.Resources.w10_estimate_32px
        Me.btnCalcolaProvv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalcolaProvv.Location = New System.Drawing.Point(267, 78)
        Me.btnCalcolaProvv.Name = "btnCalcolaProvv"
        Me.btnCalcolaProvv.Size = New System.Drawing.Size(116, 36)
        Me.btnCalcolaProvv.TabIndex = 466
        Me.btnCalcolaProvv.Text = "Ricalcola"
        Me.btnCalcolaProvv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCalcolaProvv.UseVisualStyleBackColor = False
        '
        'opzLiquidata
        '
        Me.opzLiquidata.AutoSize = True
        Me.opzLiquidata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzLiquidata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzLiquidata.Location = New System.Drawing.Point(68, 90)
        Me.opzLiquidata.Name = "opzLiquidata"
        Me.opzLiquidata.Size = New System.Drawing.Size(15, 14)
        Me.opzLiquidata.TabIndex = 461
        Me.opzLiquidata.UseVisualStyleBackColor = True
        '
        'lblDataLiquidazione
        '
        Me.lblDataLiquidazione.AutoSize = True
        Me.lblDataLiquidazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLiquidazione.Location = New System.Drawing.Point(130, 67)
        Me.lblDataLiquidazione.Name = "lblDataLiquidazione"
        Me.lblDataLiquidazione.Size = New System.Drawing.Size(100, 13)
        Me.lblDataLiquidazione.TabIndex = 460
        Me.lblDataLiquidazione.Text = "Data Liquidazione"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(46, 67)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 13)
        Me.Label44.TabIndex = 459
        Me.Label44.Text = "Liquidata"
        '
        'dteDataLiquidazione
        '
        Me.dteDataLiquidazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataLiquidazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataLiquidazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataLiquidazione.Location = New System.Drawing.Point(242, 85)
        Me.dteDataLiquidazione.Name = "dteDataLiquidazione"
        Me.dteDataLiquidazione.Size = New System.Drawing.Size(19, 22)
        Me.dteDataLiquidazione.TabIndex = 462
        '
        'txtDataLiquidazione
        '
        Me.txtDataLiquidazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataLiquidazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataLiquidazione.Location = New System.Drawing.Point(112, 85)
        Me.txtDataLiquidazione.Name = "txtDataLiquidazione"
        Me.txtDataLiquidazione.ReadOnly = True
        Me.txtDataLiquidazione.Size = New System.Drawing.Size(149, 22)
        Me.txtDataLiquidazione.TabIndex = 463
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox7.Controls.Add(Me.txtCalcTotProvvPerCategorie)
        Me.GroupBox7.Controls.Add(Me.Label71)
        Me.GroupBox7.Controls.Add(Me.txtCalcTotProvvFissaAdOgniArt)
        Me.GroupBox7.Controls.Add(Me.Label70)
        Me.GroupBox7.Controls.Add(Me.txtCalcTotProvvSuInteroDoc)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(16, 267)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(460, 203)
        Me.GroupBox7.TabIndex = 716
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Calcoli Totali Provvigione"
        '
        'txtCalcTotProvvPerCategorie
        '
        Me.txtCalcTotProvvPerCategorie.BackColor = System.Drawing.SystemColors.Info
        Me.txtCalcTotProvvPerCategorie.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcTotProvvPerCategorie.ForeColor = System.Drawing.Color.DarkRed
        Me.txtCalcTotProvvPerCategorie.Location = New System.Drawing.Point(299, 66)
        Me.txtCalcTotProvvPerCategorie.Name = "txtCalcTotProvvPerCategorie"
        Me.txtCalcTotProvvPerCategorie.ReadOnly = True
        Me.txtCalcTotProvvPerCategorie.Size = New System.Drawing.Size(107, 25)
        Me.txtCalcTotProvvPerCategorie.TabIndex = 721
        Me.txtCalcTotProvvPerCategorie.Text = "0.00"
        Me.txtCalcTotProvvPerCategorie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(72, 72)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(218, 13)
        Me.Label71.TabIndex = 720
        Me.Label71.Text = "Applicata in base a condiz. per categorie:"
        '
        'txtCalcTotProvvFissaAdOgniArt
        '
        Me.txtCalcTotProvvFissaAdOgniArt.BackColor = System.Drawing.SystemColors.Info
        Me.txtCalcTotProvvFissaAdOgniArt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcTotProvvFissaAdOgniArt.ForeColor = System.Drawing.Color.DarkRed
        Me.txtCalcTotProvvFissaAdOgniArt.Location = New System.Drawing.Point(299, 142)
        Me.txtCalcTotProvvFissaAdOgniArt.Name = "txtCalcTotProvvFissaAdOgniArt"
        Me.txtCalcTotProvvFissaAdOgniArt.ReadOnly = True
        Me.txtCalcTotProvvFissaAdOgniArt.Size = New System.Drawing.Size(107, 25)
        Me.txtCalcTotProvvFissaAdOgniArt.TabIndex = 719
        Me.txtCalcTotProvvFissaAdOgniArt.Text = "0.00"
        Me.txtCalcTotProvvFissaAdOgniArt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(6, 148)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(284, 13)
        Me.Label70.TabIndex = 718
        Me.Label70.Text = "Fissa Applicata ad ogni Articolo associato alla Agente:"
        '
        'txtCalcTotProvvSuInteroDoc
        '
        Me.txtCalcTotProvvSuInteroDoc.BackColor = System.Drawing.SystemColors.Info
        Me.txtCalcTotProvvSuInteroDoc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcTotProvvSuInteroDoc.ForeColor = System.Drawing.Color.DarkRed
        Me.txtCalcTotProvvSuInteroDoc.Location = New System.Drawing.Point(299, 104)
        Me.txtCalcTotProvvSuInteroDoc.Name = "txtCalcTotProvvSuInteroDoc"
        Me.txtCalcTotProvvSuInteroDoc.ReadOnly = True
        Me.txtCalcTotProvvSuInteroDoc.Size = New System.Drawing.Size(107, 25)
        Me.txtCalcTotProvvSuInteroDoc.TabIndex = 715
        Me.txtCalcTotProvvSuInteroDoc.Text = "0.00"
        Me.txtCalcTotProvvSuInteroDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(91, 110)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(198, 13)
        Me.Label42.TabIndex = 714
        Me.Label42.Text = "Fissa Applicata su Intero Documento:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(9, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 41)
        Me.Panel1.TabIndex = 723
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label47.Location = New System.Drawing.Point(44, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(181, 15)
        Me.Label47.TabIndex = 717
        Me.Label47.Text = "TIPO DI CALCOLO PROVVIGIONE"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label45.Location = New System.Drawing.Point(289, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(106, 30)
        Me.Label45.TabIndex = 716
        Me.Label45.Text = "Tot Provvigione " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "su Imponibile Doc."
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox6.Controls.Add(Me.btnArticoliAgente)
        Me.GroupBox6.Controls.Add(Me.btnSelCalcProvvSuArt)
        Me.GroupBox6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(483, 182)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(599, 80)
        Me.GroupBox6.TabIndex = 713
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tipo Calcolo: Provvigione Fissa Applicata ad ogni Articolo associato all'Agente"
        '
        'btnArticoliAgente
        '
        Me.btnArticoliAgente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnArticoliAgente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnArticoliAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnArticoliAgente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArticoliAgente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArticoliAgente.ForeColor = System.Drawing.Color.Black
        Me.btnArticoliAgente.Image = My.Resources.Resources.w10_edit_property_32px
        Me.btnArticoliAgente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArticoliAgente.Location = New System.Drawing.Point(56, 34)
        Me.btnArticoliAgente.Name = "btnArticoliAgente"
        Me.btnArticoliAgente.Size = New System.Drawing.Size(116, 36)
        Me.btnArticoliAgente.TabIndex = 706
        Me.btnArticoliAgente.Text = "Modifica"
        Me.btnArticoliAgente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArticoliAgente.UseVisualStyleBackColor = False
        '
        'btnSelCalcProvvSuArt
        '
        Me.btnSelCalcProvvSuArt.BackColor = System.Drawing.Color.White
        Me.btnSelCalcProvvSuArt.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.btnSelCalcProvvSuArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelCalcProvvSuArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelCalcProvvSuArt.Location = New System.Drawing.Point(6, 32)
        Me.btnSelCalcProvvSuArt.Name = "btnSelCalcProvvSuArt"
        Me.btnSelCalcProvvSuArt.Size = New System.Drawing.Size(42, 39)
        Me.btnSelCalcProvvSuArt.TabIndex = 705
        Me.btnSelCalcProvvSuArt.UseVisualStyleBackColor = False
        '
        'grProvv2
        '
        Me.grProvv2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grProvv2.Controls.Add(Me.Label39)
        Me.grProvv2.Controls.Add(Me.btnSelCalcProvvFissa)
        Me.grProvv2.Controls.Add(Me.txtProvviggione)
        Me.grProvv2.Controls.Add(Me.Label40)
        Me.grProvv2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grProvv2.Location = New System.Drawing.Point(15, 182)
        Me.grProvv2.Name = "grProvv2"
        Me.grProvv2.Size = New System.Drawing.Size(460, 80)
        Me.grProvv2.TabIndex = 712
        Me.grProvv2.TabStop = False
        Me.grProvv2.Text = "Tipo Calcolo: Provvigione Fissa applicata su Intero Documento"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(267, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(173, 13)
        Me.Label39.TabIndex = 704
        Me.Label39.Text = "% impostata in Anagrafe Agente"
        '
        'btnSelCalcProvvFissa
        '
        Me.btnSelCalcProvvFissa.BackColor = System.Drawing.Color.White
        Me.btnSelCalcProvvFissa.BackgroundImage = My.Resources.Resources.img_SelectFalse
        Me.btnSelCalcProvvFissa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelCalcProvvFissa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelCalcProvvFissa.Location = New System.Drawing.Point(6, 32)
        Me.btnSelCalcProvvFissa.Name = "btnSelCalcProvvFissa"
        Me.btnSelCalcProvvFissa.Size = New System.Drawing.Size(42, 39)
        Me.btnSelCalcProvvFissa.TabIndex = 703
        Me.btnSelCalcProvvFissa.UseVisualStyleBackColor = False
        '
        'txtProvviggione
        '
        Me.txtProvviggione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvviggione.Location = New System.Drawing.Point(153, 45)
        Me.txtProvviggione.Name = "txtProvviggione"
        Me.txtProvviggione.Size = New System.Drawing.Size(108, 22)
        Me.txtProvviggione.TabIndex = 682
        Me.txtProvviggione.Text = "0.00"
        Me.txtProvviggione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(76, 50)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 13)
        Me.Label40.TabIndex = 683
        Me.Label40.Text = "% Provvigione"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.btnApplicaTipologia)
        Me.GroupBox1.Controls.Add(Me.btnSelProvvPerCateg)
        Me.GroupBox1.Controls.Add(Me.btnCategProvv)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.btnApriDettCondizioni)
        Me.GroupBox1.Controls.Add(Me.txtCodCategProvv)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtDescrCategProvv)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1067, 80)
        Me.GroupBox1.TabIndex = 711
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo Calcolo: Provvigione in base a condizioni per categoria"
        '
        'btnApplicaTipologia
        '
        Me.btnApplicaTipologia.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApplicaTipologia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApplicaTipologia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApplicaTipologia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApplicaTipologia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplicaTipologia.ForeColor = System.Drawing.Color.Black
        Me.btnApplicaTipologia.Image = My.Resources.Resources.w10_estimate_32px
        Me.btnApplicaTipologia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApplicaTipologia.Location = New System.Drawing.Point(758, 41)
        Me.btnApplicaTipologia.Name = "btnApplicaTipologia"
        Me.btnApplicaTipologia.Size = New System.Drawing.Size(116, 36)
        Me.btnApplicaTipologia.TabIndex = 704
        Me.btnApplicaTipologia.Text = "Ricalcola"
        Me.btnApplicaTipologia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApplicaTipologia.UseVisualStyleBackColor = False
        '
        'btnSelProvvPerCateg
        '
        Me.btnSelProvvPerCateg.BackColor = System.Drawing.Color.White
        Me.btnSelProvvPerCateg.BackgroundImage = My.Resources.Resources.img_select1
        Me.btnSelProvvPerCateg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelProvvPerCateg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelProvvPerCateg.Location = New System.Drawing.Point(6, 33)
        Me.btnSelProvvPerCateg.Name = "btnSelProvvPerCateg"
        Me.btnSelProvvPerCateg.Size = New System.Drawing.Size(42, 39)
        Me.btnSelProvvPerCateg.TabIndex = 703
        Me.btnSelProvvPerCateg.UseVisualStyleBackColor = False
        '
        'btnCategProvv
        '
        Me.btnCategProvv.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCategProvv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCategProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategProvv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategProvv.ForeColor = System.Drawing.Color.Black
        Me.btnCategProvv.Image = My.Resources.Resources.w10_search_25px
        Me.btnCategProvv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCategProvv.Location = New System.Drawing.Point(498, 41)
        Me.btnCategProvv.Name = "btnCategProvv"
        Me.btnCategProvv.Size = New System.Drawing.Size(116, 36)
        Me.btnCategProvv.TabIndex = 699
        Me.btnCategProvv.Text = "Apri Categorie"
        Me.btnCategProvv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCategProvv.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(87, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 688
        Me.Label22.Text = "Codice"
        '
        'btnApriDettCondizioni
        '
        Me.btnApriDettCondizioni.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriDettCondizioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriDettCondizioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDettCondizioni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriDettCondizioni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDettCondizioni.ForeColor = System.Drawing.Color.Black
        Me.btnApriDettCondizioni.Image = My.Resources.Resources.w10_settings_32px
        Me.btnApriDettCondizioni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApriDettCondizioni.Location = New System.Drawing.Point(628, 41)
        Me.btnApriDettCondizioni.Name = "btnApriDettCondizioni"
        Me.btnApriDettCondizioni.Size = New System.Drawing.Size(116, 36)
        Me.btnApriDettCondizioni.TabIndex = 689
        Me.btnApriDettCondizioni.Text = "Configura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Categoria"
        Me.btnApriDettCondizioni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApriDettCondizioni.UseVisualStyleBackColor = False
        '
        'txtCodCategProvv
        '
        Me.txtCodCategProvv.AcceptsReturn = True
        Me.txtCodCategProvv.AcceptsTab = True
        Me.txtCodCategProvv.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCodCategProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCategProvv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodCategProvv.Location = New System.Drawing.Point(88, 50)
        Me.txtCodCategProvv.MaxLength = 3276700
        Me.txtCodCategProvv.Name = "txtCodCategProvv"
        Me.txtCodCategProvv.ReadOnly = True
        Me.txtCodCategProvv.Size = New System.Drawing.Size(85, 22)
        Me.txtCodCategProvv.TabIndex = 686
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(178, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(171, 13)
        Me.Label19.TabIndex = 684
        Me.Label19.Text = "Categoria Provvigione Associata"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDescrCategProvv
        '
        Me.txtDescrCategProvv.AcceptsReturn = True
        Me.txtDescrCategProvv.AcceptsTab = True
        Me.txtDescrCategProvv.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDescrCategProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrCategProvv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescrCategProvv.Location = New System.Drawing.Point(179, 50)
        Me.txtDescrCategProvv.MaxLength = 3276700
        Me.txtDescrCategProvv.Name = "txtDescrCategProvv"
        Me.txtDescrCategProvv.ReadOnly = True
        Me.txtDescrCategProvv.Size = New System.Drawing.Size(307, 22)
        Me.txtDescrCategProvv.TabIndex = 687
        '
        'grProvv1
        '
        Me.grProvv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grProvv1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grProvv1.Controls.Add(Me.txtVisTipoCalcoloProvv)
        Me.grProvv1.Controls.Add(Me.Label41)
        Me.grProvv1.Controls.Add(Me.txtIDAgente)
        Me.grProvv1.Controls.Add(Me.txtTipoCalcoloProvv)
        Me.grProvv1.Controls.Add(Me.lnk_AnnllaAgente)
        Me.grProvv1.Controls.Add(Me.btnAgente)
        Me.grProvv1.Controls.Add(Me.lblUtente)
        Me.grProvv1.Controls.Add(Me.txtAgenteInModifica)
        Me.grProvv1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grProvv1.Location = New System.Drawing.Point(16, 12)
        Me.grProvv1.Name = "grProvv1"
        Me.grProvv1.Size = New System.Drawing.Size(1066, 80)
        Me.grProvv1.TabIndex = 701
        Me.grProvv1.TabStop = False
        Me.grProvv1.Text = "Agente associato"
        '
        'txtVisTipoCalcoloProvv
        '
        Me.txtVisTipoCalcoloProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtVisTipoCalcoloProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVisTipoCalcoloProvv.Location = New System.Drawing.Point(437, 51)
        Me.txtVisTipoCalcoloProvv.Name = "txtVisTipoCalcoloProvv"
        Me.txtVisTipoCalcoloProvv.ReadOnly = True
        Me.txtVisTipoCalcoloProvv.Size = New System.Drawing.Size(357, 22)
        Me.txtVisTipoCalcoloProvv.TabIndex = 712
        Me.txtVisTipoCalcoloProvv.TabStop = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(434, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(209, 13)
        Me.Label41.TabIndex = 711
        Me.Label41.Text = "Tipo di Calcolo Provvigione Selezionato"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDAgente
        '
        Me.txtIDAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAgente.Location = New System.Drawing.Point(236, 26)
        Me.txtIDAgente.Name = "txtIDAgente"
        Me.txtIDAgente.Size = New System.Drawing.Size(53, 22)
        Me.txtIDAgente.TabIndex = 708
        Me.txtIDAgente.Visible = False
        '
        'txtTipoCalcoloProvv
        '
        Me.txtTipoCalcoloProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtTipoCalcoloProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoCalcoloProvv.Location = New System.Drawing.Point(800, 51)
        Me.txtTipoCalcoloProvv.Name = "txtTipoCalcoloProvv"
        Me.txtTipoCalcoloProvv.ReadOnly = True
        Me.txtTipoCalcoloProvv.Size = New System.Drawing.Size(119, 22)
        Me.txtTipoCalcoloProvv.TabIndex = 710
        Me.txtTipoCalcoloProvv.TabStop = False
        Me.txtTipoCalcoloProvv.Visible = False
        '
        'lnk_AnnllaAgente
        '
        Me.lnk_AnnllaAgente.AutoSize = True
        Me.lnk_AnnllaAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_AnnllaAgente.Location = New System.Drawing.Point(302, 35)
        Me.lnk_AnnllaAgente.Name = "lnk_AnnllaAgente"
        Me.lnk_AnnllaAgente.Size = New System.Drawing.Size(47, 13)
        Me.lnk_AnnllaAgente.TabIndex = 707
        Me.lnk_AnnllaAgente.TabStop = True
        Me.lnk_AnnllaAgente.Text = "Annulla"
        '
        'btnAgente
        '
        Me.btnAgente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAgente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgente.Image = My.Resources.Resources.w10_search_25px
        Me.btnAgente.Location = New System.Drawing.Point(354, 47)
        Me.btnAgente.Name = "btnAgente"
        Me.btnAgente.Size = New System.Drawing.Size(30, 30)
        Me.btnAgente.TabIndex = 706
        Me.btnAgente.TabStop = False
        Me.btnAgente.UseVisualStyleBackColor = False
        '
        'lblUtente
        '
        Me.lblUtente.AutoSize = True
        Me.lblUtente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtente.Location = New System.Drawing.Point(6, 35)
        Me.lblUtente.Name = "lblUtente"
        Me.lblUtente.Size = New System.Drawing.Size(106, 13)
        Me.lblUtente.TabIndex = 705
        Me.lblUtente.Text = "Nominativo Agente"
        Me.lblUtente.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAgenteInModifica
        '
        Me.txtAgenteInModifica.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtAgenteInModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgenteInModifica.Location = New System.Drawing.Point(9, 51)
        Me.txtAgenteInModifica.Name = "txtAgenteInModifica"
        Me.txtAgenteInModifica.ReadOnly = True
        Me.txtAgenteInModifica.Size = New System.Drawing.Size(343, 22)
        Me.txtAgenteInModifica.TabIndex = 709
        '
        'TabPageDocInclusi
        '
        Me.TabPageDocInclusi.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageDocInclusi.Controls.Add(Me.PictureBox2)
        Me.TabPageDocInclusi.Controls.Add(Me.Label4)
        Me.TabPageDocInclusi.Controls.Add(Me.GroupBox5)
        Me.TabPageDocInclusi.Controls.Add(Me.GroupBox4)
        Me.TabPageDocInclusi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageDocInclusi.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDocInclusi.Name = "TabPageDocInclusi"
        Me.TabPageDocInclusi.Size = New System.Drawing.Size(1098, 491)
        Me.TabPageDocInclusi.TabIndex = 5
        Me.TabPageDocInclusi.Text = "Documenti Inclusi"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(973, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 19)
        Me.PictureBox2.TabIndex = 511
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(17, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 17)
        Me.Label4.TabIndex = 510
        Me.Label4.Text = "Elenco Documenti"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.ToolStrip1)
        Me.GroupBox5.Controls.Add(Me.btnEscludiSelezionato)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 414)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1083, 63)
        Me.GroupBox5.TabIndex = 509
        Me.GroupBox5.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripIncludiDoc})
        Me.ToolStrip1.Location = New System.Drawing.Point(7, 17)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(138, 37)
        Me.ToolStrip1.TabIndex = 512
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripIncludiDoc
        '
        Me.ToolStripIncludiDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ToolStripIncludiDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripIncludiDoc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripIncludiDoc.DoubleClickEnabled = True
        Me.ToolStripIncludiDoc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuIncludiFattura, Me.MnuIncludiFatturaProforma, Me.MnuIncludiDDT, Me.MnuIncludiPrev, Me.MnuIncludiOrdine, Me.MnuIncludiOrdineAlFornitore})
        Me.ToolStripIncludiDoc.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripIncludiDoc.Image = My.Resources.Resources.w10_AddAlDoc_min
        Me.ToolStripIncludiDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripIncludiDoc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripIncludiDoc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripIncludiDoc.Name = "ToolStripIncludiDoc"
        Me.ToolStripIncludiDoc.Size = New System.Drawing.Size(135, 34)
        Me.ToolStripIncludiDoc.Text = "Includi Documenti"
        '
        'MnuIncludiFattura
        '
        Me.MnuIncludiFattura.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuIncludiFattura.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuIncludiFattura.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuIncludiFattura.Name = "MnuIncludiFattura"
        Me.MnuIncludiFattura.Size = New System.Drawing.Size(208, 22)
        Me.MnuIncludiFattura.Text = "Fattura di Vendita"
        '
        'MnuIncludiFatturaProforma
        '
        Me.MnuIncludiFatturaProforma.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuIncludiFatturaProforma.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuIncludiFatturaProforma.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuIncludiFatturaProforma.Name = "MnuIncludiFatturaProforma"
        Me.MnuIncludiFatturaProforma.Size = New System.Drawing.Size(208, 22)
        Me.MnuIncludiFatturaProforma.Text = "Fattura Proforma"
        '
        'MnuIncludiDDT
        '
        Me.MnuIncludiDDT.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuIncludiDDT.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuIncludiDDT.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuIncludiDDT.Name = "MnuIncludiDDT"
        Me.MnuIncludiDDT.Size = New System.Drawing.Size(208, 22)
        Me.MnuIncludiDDT.Text = "Documento di Trasporto"
        '
        'MnuIncludiPrev
        '
        Me.MnuIncludiPrev.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuIncludiPrev.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuIncludiPrev.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuIncludiPrev.Name = "MnuIncludiPrev"
        Me.MnuIncludiPrev.Size = New System.Drawing.Size(208, 22)
        Me.MnuIncludiPrev.Text = "Preventivo Cliente"
        '
        'MnuIncludiOrdine
        '
        Me.MnuIncludiOrdine.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuIncludiOrdine.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuIncludiOrdine.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuIncludiOrdine.Name = "MnuIncludiOrdine"
        Me.MnuIncludiOrdine.Size = New System.Drawing.Size(208, 22)
        Me.MnuIncludiOrdine.Text = "Ordine Cliente"
        '
        'MnuIncludiOrdineAlFornitore
        '
        Me.MnuIncludiOrdineAlFornitore.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuIncludiOrdineAlFornitore.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.MnuIncludiOrdineAlFornitore.ForeColor = System.Drawing.Color.DarkBlue
        Me.MnuIncludiOrdineAlFornitore.Name = "MnuIncludiOrdineAlFornitore"
        Me.MnuIncludiOrdineAlFornitore.Size = New System.Drawing.Size(208, 22)
        Me.MnuIncludiOrdineAlFornitore.Text = "Ordini Al Fornitore"
        '
        'btnEscludiSelezionato
        '
        Me.btnEscludiSelezionato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEscludiSelezionato.BackColor = System.Drawing.Color.White
        Me.btnEscludiSelezionato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEscludiSelezionato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEscludiSelezionato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscludiSelezionato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEscludiSelezionato.ForeColor = System.Drawing.Color.Black
        Me.btnEscludiSelezionato.Image = My.Resources.Resources.w10_EscludiNelDoc_min
        Me.btnEscludiSelezionato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEscludiSelezionato.Location = New System.Drawing.Point(148, 17)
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
        Me.GroupBox4.Location = New System.Drawing.Point(8, 35)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1083, 370)
        Me.GroupBox4.TabIndex = 508
        Me.GroupBox4.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.Controls.Add(Me.dgDocInclusi)
        Me.Panel10.Location = New System.Drawing.Point(9, 17)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1064, 350)
        Me.Panel10.TabIndex = 0
        '
        'dgDocInclusi
        '
        Me.dgDocInclusi.AllowUserToAddRows = False
        Me.dgDocInclusi.AllowUserToDeleteRows = False
        Me.dgDocInclusi.BackgroundColor = System.Drawing.Color.White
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
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDocInclusi.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgDocInclusi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgDocInclusi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDocInclusi.Size = New System.Drawing.Size(1064, 350)
        Me.dgDocInclusi.TabIndex = 482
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
        Me.RagioneSociale.HeaderText = "Nominativo"
        Me.RagioneSociale.Name = "RagioneSociale"
        Me.RagioneSociale.ReadOnly = True
        Me.RagioneSociale.Width = 300
        '
        'DescrizioneDocumento
        '
        Me.DescrizioneDocumento.HeaderText = "Descrizione Doc."
        Me.DescrizioneDocumento.Name = "DescrizioneDocumento"
        Me.DescrizioneDocumento.ReadOnly = True
        Me.DescrizioneDocumento.Width = 200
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
        DataGridViewCellStyle2.NullValue = "0"
        Me.IDClienteDoc.DefaultCellStyle = DataGridViewCellStyle2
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.ImportoIvato_.DefaultCellStyle = DataGridViewCellStyle3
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
        'TabPageNote
        '
        Me.TabPageNote.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageNote.Controls.Add(Me.GroupBox11)
        Me.TabPageNote.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNote.Name = "TabPageNote"
        Me.TabPageNote.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNote.Size = New System.Drawing.Size(1098, 491)
        Me.TabPageNote.TabIndex = 6
        Me.TabPageNote.Text = "Note / Voci Libere"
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
        Me.GroupBox11.Controls.Add(Me.del_noteFattV)
        Me.GroupBox11.Controls.Add(Me.del_piePagFattv)
        Me.GroupBox11.Controls.Add(Me.cmbNotePieDiPagina)
        Me.GroupBox11.Controls.Add(Me.btnNotePièDiPagina)
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Controls.Add(Me.btnNoteDoc)
        Me.GroupBox11.Controls.Add(Me.txtNoteGeneriche)
        Me.GroupBox11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox11.Location = New System.Drawing.Point(19, 14)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1060, 461)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Note"
        '
        'del_Libero3
        '
        Me.del_Libero3.AutoSize = True
        Me.del_Libero3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero3.Location = New System.Drawing.Point(800, 347)
        Me.del_Libero3.Name = "del_Libero3"
        Me.del_Libero3.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero3.TabIndex = 778
        Me.del_Libero3.TabStop = True
        Me.del_Libero3.Text = "Cancella"
        '
        'txtLibero3
        '
        Me.txtLibero3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero3.Location = New System.Drawing.Point(22, 364)
        Me.txtLibero3.Name = "txtLibero3"
        Me.txtLibero3.Size = New System.Drawing.Size(824, 22)
        Me.txtLibero3.TabIndex = 775
        '
        'btnLibero3
        '
        Me.btnLibero3.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero3.Image = CType(resources.GetObject("btnLibero3.Image"), System.Drawing.Image)
        Me.btnLibero3.Location = New System.Drawing.Point(850, 357)
        Me.btnLibero3.Name = "btnLibero3"
        Me.btnLibero3.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero3.TabIndex = 777
        Me.btnLibero3.TabStop = False
        Me.btnLibero3.UseVisualStyleBackColor = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(24, 348)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(87, 13)
        Me.Label136.TabIndex = 776
        Me.Label136.Text = "Campo LIbero 3"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'del_Libero2
        '
        Me.del_Libero2.AutoSize = True
        Me.del_Libero2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero2.Location = New System.Drawing.Point(798, 293)
        Me.del_Libero2.Name = "del_Libero2"
        Me.del_Libero2.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero2.TabIndex = 774
        Me.del_Libero2.TabStop = True
        Me.del_Libero2.Text = "Cancella"
        '
        'txtLibero2
        '
        Me.txtLibero2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero2.Location = New System.Drawing.Point(22, 309)
        Me.txtLibero2.Name = "txtLibero2"
        Me.txtLibero2.Size = New System.Drawing.Size(824, 22)
        Me.txtLibero2.TabIndex = 771
        '
        'btnLibero2
        '
        Me.btnLibero2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero2.Image = CType(resources.GetObject("btnLibero2.Image"), System.Drawing.Image)
        Me.btnLibero2.Location = New System.Drawing.Point(850, 303)
        Me.btnLibero2.Name = "btnLibero2"
        Me.btnLibero2.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero2.TabIndex = 773
        Me.btnLibero2.TabStop = False
        Me.btnLibero2.UseVisualStyleBackColor = False
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(22, 294)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(87, 13)
        Me.Label135.TabIndex = 772
        Me.Label135.Text = "Campo LIbero 2"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'del_Libero1
        '
        Me.del_Libero1.AutoSize = True
        Me.del_Libero1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_Libero1.Location = New System.Drawing.Point(800, 238)
        Me.del_Libero1.Name = "del_Libero1"
        Me.del_Libero1.Size = New System.Drawing.Size(50, 13)
        Me.del_Libero1.TabIndex = 770
        Me.del_Libero1.TabStop = True
        Me.del_Libero1.Text = "Cancella"
        '
        'txtLibero1
        '
        Me.txtLibero1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibero1.Location = New System.Drawing.Point(22, 254)
        Me.txtLibero1.Name = "txtLibero1"
        Me.txtLibero1.Size = New System.Drawing.Size(824, 22)
        Me.txtLibero1.TabIndex = 767
        '
        'btnLibero1
        '
        Me.btnLibero1.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLibero1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLibero1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLibero1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibero1.Image = CType(resources.GetObject("btnLibero1.Image"), System.Drawing.Image)
        Me.btnLibero1.Location = New System.Drawing.Point(850, 246)
        Me.btnLibero1.Name = "btnLibero1"
        Me.btnLibero1.Size = New System.Drawing.Size(30, 30)
        Me.btnLibero1.TabIndex = 769
        Me.btnLibero1.TabStop = False
        Me.btnLibero1.UseVisualStyleBackColor = False
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(24, 237)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(87, 13)
        Me.Label134.TabIndex = 768
        Me.Label134.Text = "Campo LIbero 1"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'del_noteFattV
        '
        Me.del_noteFattV.AutoSize = True
        Me.del_noteFattV.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_noteFattV.Location = New System.Drawing.Point(798, 37)
        Me.del_noteFattV.Name = "del_noteFattV"
        Me.del_noteFattV.Size = New System.Drawing.Size(50, 13)
        Me.del_noteFattV.TabIndex = 754
        Me.del_noteFattV.TabStop = True
        Me.del_noteFattV.Text = "Cancella"
        '
        'del_piePagFattv
        '
        Me.del_piePagFattv.AutoSize = True
        Me.del_piePagFattv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.del_piePagFattv.Location = New System.Drawing.Point(798, 157)
        Me.del_piePagFattv.Name = "del_piePagFattv"
        Me.del_piePagFattv.Size = New System.Drawing.Size(50, 13)
        Me.del_piePagFattv.TabIndex = 753
        Me.del_piePagFattv.TabStop = True
        Me.del_piePagFattv.Text = "Cancella"
        '
        'cmbNotePieDiPagina
        '
        Me.cmbNotePieDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotePieDiPagina.Location = New System.Drawing.Point(22, 173)
        Me.cmbNotePieDiPagina.Name = "cmbNotePieDiPagina"
        Me.cmbNotePieDiPagina.Size = New System.Drawing.Size(824, 22)
        Me.cmbNotePieDiPagina.TabIndex = 2
        '
        'btnNotePièDiPagina
        '
        Me.btnNotePièDiPagina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotePièDiPagina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotePièDiPagina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotePièDiPagina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotePièDiPagina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotePièDiPagina.Image = My.Resources.Resources.w10_search_25px
        Me.btnNotePièDiPagina.Location = New System.Drawing.Point(852, 165)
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
        Me.Label16.Location = New System.Drawing.Point(22, 150)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(176, 13)
        Me.Label16.TabIndex = 493
        Me.Label16.Text = "Inserimento Note a piè di pagina"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(21, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 13)
        Me.Label17.TabIndex = 491
        Me.Label17.Text = "Inserimento Note aggiuntive"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnNoteDoc
        '
        Me.btnNoteDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNoteDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoteDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNoteDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoteDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoteDoc.Image = My.Resources.Resources.w10_search_25px
        Me.btnNoteDoc.Location = New System.Drawing.Point(853, 53)
        Me.btnNoteDoc.Name = "btnNoteDoc"
        Me.btnNoteDoc.Size = New System.Drawing.Size(30, 30)
        Me.btnNoteDoc.TabIndex = 490
        Me.btnNoteDoc.TabStop = False
        Me.btnNoteDoc.UseVisualStyleBackColor = False
        '
        'txtNoteGeneriche
        '
        Me.txtNoteGeneriche.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoteGeneriche.Location = New System.Drawing.Point(22, 53)
        Me.txtNoteGeneriche.Multiline = True
        Me.txtNoteGeneriche.Name = "txtNoteGeneriche"
        Me.txtNoteGeneriche.Size = New System.Drawing.Size(827, 76)
        Me.txtNoteGeneriche.TabIndex = 1
        '
        'TabPageSpedizioni
        '
        Me.TabPageSpedizioni.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPageSpedizioni.Controls.Add(Me.gruppoSkTrasporto)
        Me.TabPageSpedizioni.Controls.Add(Me.GroupBox10)
        Me.TabPageSpedizioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TabPageSpedizioni.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSpedizioni.Name = "TabPageSpedizioni"
        Me.TabPageSpedizioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSpedizioni.Size = New System.Drawing.Size(1098, 491)
        Me.TabPageSpedizioni.TabIndex = 2
        Me.TabPageSpedizioni.Text = "Dati Spedizione"
        '
        'gruppoSkTrasporto
        '
        Me.gruppoSkTrasporto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gruppoSkTrasporto.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gruppoSkTrasporto.Controls.Add(Me.Label93)
        Me.gruppoSkTrasporto.Controls.Add(Me.txtTargaVeicoloVettore)
    End Sub

End Class
