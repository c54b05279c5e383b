Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.TabTipoContoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabellaCodiciIvaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabcalcPesoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.panIntestazione.SuspendLayout()
        Me.panelPulsanti.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelCostiERicavi.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabDettagliDocumento.SuspendLayout()
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.PanDettagliOpzioni.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pannelloInsRapido.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabIntestazione.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pan_AggiornaDatiAnagrafici.SuspendLayout()
        Me.panNOminativiAsociati.SuspendLayout()
        Me.TabPageScadenzePag.SuspendLayout()
        Me.PanTotaliRate.SuspendLayout()
        Me.panStatoDoc.SuspendLayout()
        Me.panInfoPagDoc.SuspendLayout()
        Me.panelInsScadenzeEPagamenti.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.panelScadenze.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageProvvigioni.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.grProvv2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grProvv1.SuspendLayout()
        Me.TabPageDocInclusi.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.dgDocInclusi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageNote.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPageSpedizioni.SuspendLayout()
        Me.gruppoSkTrasporto.SuspendLayout()
        Me.panSkTrasporto.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPageAllegati.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFatturaElettronica.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grp_datiRitenuta.SuspendLayout()
        Me.grp_datiBollo.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.dgDocInclusiFattPA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuNoPreviewDDT.SuspendLayout()
        Me.ContextMenuAnteprimaDDT.SuspendLayout()
        Me.ContextMenuFattAcc.SuspendLayout()
        Me.MenuDettagli.SuspendLayout()
        Me.MnuAltriCampiInFattPA.SuspendLayout()
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMagazziniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabTipoContoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabcalcPesoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panIntestazione
        '
        Me.panIntestazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panIntestazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panIntestazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panIntestazione.Controls.Add(Me.dlgNumerazione)
        Me.panIntestazione.Controls.Add(Me.cmbNr2)
        Me.panIntestazione.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.panIntestazione.Controls.Add(Me.lnk_ClienteGenerico)
        Me.panIntestazione.Controls.Add(Me.lblRifOrdineCliente)
        Me.panIntestazione.Controls.Add(Me.lblRegNuovo)
        Me.panIntestazione.Controls.Add(Me.txtRifOrdineCliente)
        Me.panIntestazione.Controls.Add(Me.txtNumerazAnno)
        Me.panIntestazione.Controls.Add(Me.Label74)
        Me.panIntestazione.Controls.Add(Me.lblListino)
        Me.panIntestazione.Controls.Add(Me.txtIDAnagrafica)
        Me.panIntestazione.Controls.Add(Me.DataDoc)
        Me.panIntestazione.Controls.Add(Me.btnNumerazione)
        Me.panIntestazione.Controls.Add(Me.txtNumDoc)
        Me.panIntestazione.Controls.Add(Me.btnClienti)
        Me.panIntestazione.Controls.Add(Me.cmbListino)
        Me.panIntestazione.Controls.Add(Me.Label77)
        Me.panIntestazione.Controls.Add(Me.Label78)
        Me.panIntestazione.Controls.Add(Me.Label79)
        Me.panIntestazione.Controls.Add(Me.dteOra)
        Me.panIntestazione.Controls.Add(Me.txtNomInModifica)
        Me.panIntestazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panIntestazione.Location = New System.Drawing.Point(3, 1)
        Me.panIntestazione.Name = "panIntestazione"
        Me.panIntestazione.Size = New System.Drawing.Size(1103, 48)
        Me.panIntestazione.TabIndex = 12
        '
        'dlgNumerazione
        '
        Me.dlgNumerazione.BackColor = System.Drawing.Color.GhostWhite
        Me.dlgNumerazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.dlgNumerazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dlgNumerazione.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.dlgNumerazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dlgNumerazione.Location = New System.Drawing.Point(889, 21)
        Me.dlgNumerazione.Name = "dlgNumerazione"
        Me.dlgNumerazione.Size = New System.Drawing.Size(19, 22)
        Me.dlgNumerazione.TabIndex = 715
        Me.dlgNumerazione.Text = "v"
        Me.dlgNumerazione.UseVisualStyleBackColor = False
        '
        'cmbNr2
        '
        Me.cmbNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbNr2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNr2.Location = New System.Drawing.Point(822, 21)
        Me.cmbNr2.Name = "cmbNr2"
        Me.cmbNr2.ReadOnly = True
        Me.cmbNr2.Size = New System.Drawing.Size(68, 22)
        Me.cmbNr2.TabIndex = 714
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(418, 21)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 710
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'lnk_ClienteGenerico
        '
        Me.lnk_ClienteGenerico.AutoSize = True
        Me.lnk_ClienteGenerico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_ClienteGenerico.LinkColor = System.Drawing.Color.White
        Me.lnk_ClienteGenerico.Location = New System.Drawing.Point(134, 4)
        Me.lnk_ClienteGenerico.Name = "lnk_ClienteGenerico"
        Me.lnk_ClienteGenerico.Size = New System.Drawing.Size(136, 13)
        Me.lnk_ClienteGenerico.TabIndex = 713
        Me.lnk_ClienteGenerico.TabStop = True
        Me.lnk_ClienteGenerico.Text = "Imposta Cliente Generico"
        Me.lnk_ClienteGenerico.Visible = False
        '
        'lblRifOrdineCliente
        '
        Me.lblRifOrdineCliente.AutoSize = True
        Me.lblRifOrdineCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRifOrdineCliente.ForeColor = System.Drawing.Color.White
        Me.lblRifOrdineCliente.Location = New System.Drawing.Point(613, 4)
        Me.lblRifOrdineCliente.Name = "lblRifOrdineCliente"
        Me.lblRifOrdineCliente.Size = New System.Drawing.Size(102, 13)
        Me.lblRifOrdineCliente.TabIndex = 712
        Me.lblRifOrdineCliente.Text = "Rif. Ordine Cliente"
        Me.lblRifOrdineCliente.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblRifOrdineCliente.Visible = False
        '
        'lblRegNuovo
        '
        Me.lblRegNuovo.AutoSize = True
        Me.lblRegNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegNuovo.ForeColor = System.Drawing.Color.White
        Me.lblRegNuovo.LinkColor = System.Drawing.Color.White
        Me.lblRegNuovo.Location = New System.Drawing.Point(321, 5)
        Me.lblRegNuovo.Name = "lblRegNuovo"
        Me.lblRegNuovo.Size = New System.Drawing.Size(95, 13)
        Me.lblRegNuovo.TabIndex = 704
        Me.lblRegNuovo.TabStop = True
        Me.lblRegNuovo.Text = "Registra Nuovo..."
        '
        'txtRifOrdineCliente
        '
        Me.txtRifOrdineCliente.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRifOrdineCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRifOrdineCliente.Location = New System.Drawing.Point(613, 21)
        Me.txtRifOrdineCliente.MaxLength = 50
        Me.txtRifOrdineCliente.Name = "txtRifOrdineCliente"
        Me.txtRifOrdineCliente.Size = New System.Drawing.Size(98, 22)
        Me.txtRifOrdineCliente.TabIndex = 711
        Me.txtRifOrdineCliente.Visible = False
        '
        'txtNumerazAnno
        '
        Me.txtNumerazAnno.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumerazAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumerazAnno.Location = New System.Drawing.Point(777, 21)
        Me.txtNumerazAnno.Name = "txtNumerazAnno"
        Me.txtNumerazAnno.ReadOnly = True
        Me.txtNumerazAnno.Size = New System.Drawing.Size(44, 22)
        Me.txtNumerazAnno.TabIndex = 5
        Me.txtNumerazAnno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(7, 4)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(66, 13)
        Me.Label74.TabIndex = 583
        Me.Label74.Text = "Nominativo"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblListino
        '
        Me.lblListino.AutoSize = True
        Me.lblListino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListino.ForeColor = System.Drawing.Color.White
        Me.lblListino.Location = New System.Drawing.Point(474, 4)
        Me.lblListino.Name = "lblListino"
        Me.lblListino.Size = New System.Drawing.Size(93, 13)
        Me.lblListino.TabIndex = 452
        Me.lblListino.Text = "Listino Applicato"
        Me.lblListino.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDAnagrafica
        '
        Me.txtIDAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAnagrafica.Location = New System.Drawing.Point(87, 0)
        Me.txtIDAnagrafica.Name = "txtIDAnagrafica"
        Me.txtIDAnagrafica.Size = New System.Drawing.Size(26, 22)
        Me.txtIDAnagrafica.TabIndex = 0
        Me.txtIDAnagrafica.TabStop = False
        Me.txtIDAnagrafica.Visible = False
        '
        'DataDoc
        '
        Me.DataDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataDoc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataDoc.Location = New System.Drawing.Point(946, 21)
        Me.DataDoc.Name = "DataDoc"
        Me.DataDoc.Size = New System.Drawing.Size(112, 22)
        Me.DataDoc.TabIndex = 8
        '
        'btnNumerazione
        '
        Me.btnNumerazione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNumerazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNumerazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumerazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNumerazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNumerazione.Image = My.Resources.Resources.w10_search_25px
        Me.btnNumerazione.Location = New System.Drawing.Point(909, 16)
        Me.btnNumerazione.Name = "btnNumerazione"
        Me.btnNumerazione.Size = New System.Drawing.Size(32, 30)
        Me.btnNumerazione.TabIndex = 7
        Me.btnNumerazione.TabStop = False
        Me.btnNumerazione.UseVisualStyleBackColor = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(717, 21)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(60, 22)
        Me.txtNumDoc.TabIndex = 4
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(439, 16)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 2
        Me.btnClienti.TabStop = False
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'cmbListino
        '
        Me.cmbListino.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbListino.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbListino.BackColor = System.Drawing.Color.Lavender
        Me.cmbListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListino.DisplayMember = "Descrizione"
        Me.cmbListino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListino.FormattingEnabled = True
        Me.cmbListino.Location = New System.Drawing.Point(474, 22)
        Me.cmbListino.Name = "cmbListino"
        Me.cmbListino.Size = New System.Drawing.Size(130, 21)
        Me.cmbListino.TabIndex = 3
        Me.cmbListino.ValueMember = "IDListino"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(717, 4)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(57, 13)
        Me.Label77.TabIndex = 433
        Me.Label77.Text = "Num.Doc."
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(822, 4)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(75, 13)
        Me.Label78.TabIndex = 436
        Me.Label78.Text = "Numerazione"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(946, 4)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(94, 13)
        Me.Label79.TabIndex = 438
        Me.Label79.Text = "Data Documento"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteOra
        '
        Me.dteOra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteOra.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteOra.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dteOra.Location = New System.Drawing.Point(992, 21)
        Me.dteOra.Name = "dteOra"
        Me.dteOra.Size = New System.Drawing.Size(66, 22)
        Me.dteOra.TabIndex = 710
        '
        'txtNomInModifica
        '
        Me.txtNomInModifica.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtNomInModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomInModifica.Location = New System.Drawing.Point(7, 21)
        Me.txtNomInModifica.Name = "txtNomInModifica"
        Me.txtNomInModifica.ReadOnly = True
        Me.txtNomInModifica.Size = New System.Drawing.Size(430, 22)
        Me.txtNomInModifica.TabIndex = 0
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panelPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPulsanti.Controls.Add(Me.btnGeneraOrdineSottoscorta)
        Me.panelPulsanti.Controls.Add(Me.btnHelp)
        Me.panelPulsanti.Controls.Add(Me.Cancel_Button)
        Me.panelPulsanti.Controls.Add(Me.btnReportPdf)
        Me.panelPulsanti.Controls.Add(Me.btnStampa)
        Me.panelPulsanti.Controls.Add(Me.btnCReaFatturaPA)
        Me.panelPulsanti.Controls.Add(Me.btnAnteprimaStampa)
        Me.panelPulsanti.Controls.Add(Me.btnInviaMail)
        Me.panelPulsanti.Controls.Add(Me.btnRegistra)
        Me.panelPulsanti.Controls.Add(Me.btnNuovo)
        Me.panelPulsanti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPulsanti.Location = New System.Drawing.Point(3, 635)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1103, 44)
        Me.panelPulsanti.TabIndex = 660
        '
        'btnGeneraOrdineSottoscorta
        '
        Me.btnGeneraOrdineSottoscorta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraOrdineSottoscorta.BackColor = System.Drawing.Color.GhostWhite
        Me.btnGeneraOrdineSottoscorta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGeneraOrdineSottoscorta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGeneraOrdineSottoscorta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneraOrdineSottoscorta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneraOrdineSottoscorta.ForeColor = System.Drawing.Color.Black
        Me.btnGeneraOrdineSottoscorta.Image = My.Resources.Resources.w10_decrease_32_black
        Me.btnGeneraOrdineSottoscorta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGeneraOrdineSottoscorta.Location = New System.Drawing.Point(90, 2)
        Me.btnGeneraOrdineSottoscorta.Name = "btnGeneraOrdineSottoscorta"
        Me.btnGeneraOrdineSottoscorta.Size = New System.Drawing.Size(127, 38)
        Me.btnGeneraOrdineSottoscorta.TabIndex = 896
        Me.btnGeneraOrdineSottoscorta.Text = "Ordina Articoli" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Sottoscorta"
        Me.btnGeneraOrdineSottoscorta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGeneraOrdineSottoscorta.UseVisualStyleBackColor = False
        Me.btnGeneraOrdineSottoscorta.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(13, 2)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 38)
        Me.btnHelp.TabIndex = 895
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.Visible = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(987, 2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 38)
        Me.Cancel_Button.TabIndex = 891
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnReportPdf
        '
        Me.btnReportPdf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReportPdf.BackColor = System.Drawing.Color.GhostWhite
        Me.btnReportPdf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReportPdf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportPdf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportPdf.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReportPdf.ForeColor = System.Drawing.Color.Black
        Me.btnReportPdf.Image = My.Resources.Resources.w10_pdf_32px
        Me.btnReportPdf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReportPdf.Location = New System.Drawing.Point(657, 2)
        Me.btnReportPdf.Name = "btnReportPdf"
        Me.btnReportPdf.Size = New System.Drawing.Size(110, 38)
        Me.btnReportPdf.TabIndex = 893
        Me.btnReportPdf.Text = "Crea PDF"
        Me.btnReportPdf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReportPdf.UseVisualStyleBackColor = False
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.ForeColor = System.Drawing.Color.Black
        Me.btnStampa.Image = My.Resources.Resources.w10_print_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(877, 2)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(110, 38)
        Me.btnStampa.TabIndex = 892
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'btnCReaFatturaPA
        '
        Me.btnCReaFatturaPA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCReaFatturaPA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCReaFatturaPA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCReaFatturaPA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCReaFatturaPA.Enabled = False
        Me.btnCReaFatturaPA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCReaFatturaPA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCReaFatturaPA.ForeColor = System.Drawing.Color.Black
        Me.btnCReaFatturaPA.Image = My.Resources.Resources.w10_xml_transformer_32px
        Me.btnCReaFatturaPA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCReaFatturaPA.Location = New System.Drawing.Point(437, 2)
        Me.btnCReaFatturaPA.Name = "btnCReaFatturaPA"
        Me.btnCReaFatturaPA.Size = New System.Drawing.Size(110, 38)
        Me.btnCReaFatturaPA.TabIndex = 888
        Me.btnCReaFatturaPA.Text = "Crea Fattura Elettronica"
        Me.btnCReaFatturaPA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCReaFatturaPA.UseVisualStyleBackColor = False
        '
        'btnAnteprimaStampa
        '
        Me.btnAnteprimaStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnteprimaStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprimaStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprimaStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprimaStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprimaStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnteprimaStampa.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprimaStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnAnteprimaStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(767, 2)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 38)
        Me.btnAnteprimaStampa.TabIndex = 893
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'btnInviaMail
        '
        Me.btnInviaMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaMail.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInviaMail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInviaMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInviaMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInviaMail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInviaMail.ForeColor = System.Drawing.Color.Black
        Me.btnInviaMail.Image = My.Resources.Resources.w10_email_pdf_32px
        Me.btnInviaMail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInviaMail.Location = New System.Drawing.Point(547, 2)
        Me.btnInviaMail.Name = "btnInviaMail"
        Me.btnInviaMail.Size = New System.Drawing.Size(110, 38)
        Me.btnInviaMail.TabIndex = 894
        Me.btnInviaMail.Text = "Crea PDF e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invia E-mail"
        Me.btnInviaMail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInviaMail.UseVisualStyleBackColor = False
        '
        'btnRegistra
        '
        Me.btnRegistra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegistra.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegistra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegistra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegistra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegistra.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistra.ForeColor = System.Drawing.Color.Black
        Me.btnRegistra.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnRegistra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegistra.Location = New System.Drawing.Point(327, 2)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(110, 38)
        Me.btnRegistra.TabIndex = 894
        Me.btnRegistra.Text = "Registra"
        Me.btnRegistra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRegistra.UseVisualStyleBackColor = False
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = My.Resources.Resources.w10_new_copy_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(217, 2)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 38)
        Me.btnNuovo.TabIndex = 667
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'txtIDTipoDoc
        '
        Me.txtIDTipoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDTipoDoc.Location = New System.Drawing.Point(632, 2)
        Me.txtIDTipoDoc.Name = "txtIDTipoDoc"
        Me.txtIDTipoDoc.Size = New System.Drawing.Size(10, 22)
        Me.txtIDTipoDoc.TabIndex = 699
        Me.txtIDTipoDoc.Visible = False
        '
        'txtIDDoc
        '
        Me.txtIDDoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDDoc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtIDDoc.Location = New System.Drawing.Point(556, 1)
        Me.txtIDDoc.Name = "txtIDDoc"
        Me.txtIDDoc.Size = New System.Drawing.Size(42, 22)
        Me.txtIDDoc.TabIndex = 666
        Me.txtIDDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDDoc.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.chkMostraCostiRicavi)
        Me.Panel3.Controls.Add(Me.PanelCostiERicavi)
        Me.Panel3.Controls.Add(Me.lblSplitPayment)
        Me.Panel3.Controls.Add(Me.txtIDTipoDoc)
        Me.Panel3.Controls.Add(Me.txtValoreCella)
        Me.Panel3.Controls.Add(Me.opzMovimentaMagazzino)
        Me.Panel3.Controls.Add(Me.opzInsPrzIvato)
        Me.Panel3.Controls.Add(Me.txtNettoAPagare)
        Me.Panel3.Controls.Add(Me.lblNettoAPagare)
        Me.Panel3.Controls.Add(Me.txtRitAccontoSuImp)
        Me.Panel3.Controls.Add(Me.txtIDDoc)
        Me.Panel3.Controls.Add(Me.lblRitAccontoSuImpon)
        Me.Panel3.Controls.Add(Me.txtTotIvato)
        Me.Panel3.Controls.Add(Me.txtTotIVA)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.txtTotImponibile)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Location = New System.Drawing.Point(3, 568)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1103, 65)
        Me.Panel3.TabIndex = 696
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Yellow
        Me.CheckBox1.Location = New System.Drawing.Point(774, 2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox1.TabIndex = 911
        Me.CheckBox1.Text = "Arrotonda"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.Visible = False
        '
        'chkMostraCostiRicavi
        '
        Me.chkMostraCostiRicavi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMostraCostiRicavi.AutoSize = True
        Me.chkMostraCostiRicavi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraCostiRicavi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraCostiRicavi.ForeColor = System.Drawing.Color.Navy
        Me.chkMostraCostiRicavi.Location = New System.Drawing.Point(4, 43)
        Me.chkMostraCostiRicavi.Name = "chkMostraCostiRicavi"
        Me.chkMostraCostiRicavi.Size = New System.Drawing.Size(127, 17)
        Me.chkMostraCostiRicavi.TabIndex = 909
        Me.chkMostraCostiRicavi.Text = "Mostra Costi/Ricavi"
        Me.chkMostraCostiRicavi.UseVisualStyleBackColor = True
        '
        'PanelCostiERicavi
        '
        Me.PanelCostiERicavi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCostiERicavi.BackColor = System.Drawing.SystemColors.Info
        Me.PanelCostiERicavi.Controls.Add(Me.txtTotVenduto)
        Me.PanelCostiERicavi.Controls.Add(Me.Label98)
        Me.PanelCostiERicavi.Controls.Add(Me.Label96)
        Me.PanelCostiERicavi.Controls.Add(Me.txtTotPercRIcavo)
        Me.PanelCostiERicavi.Controls.Add(Me.Label97)
        Me.PanelCostiERicavi.Controls.Add(Me.txtTotRicavo_zero)
        Me.PanelCostiERicavi.Controls.Add(Me.txtTotCosto_Zero)
        Me.PanelCostiERicavi.Controls.Add(Me.txtTotCosto)
        Me.PanelCostiERicavi.Controls.Add(Me.txtTotRicavo)
        Me.PanelCostiERicavi.Controls.Add(Me.txtTotPercRIcavo_Zero)
        Me.PanelCostiERicavi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelCostiERicavi.Location = New System.Drawing.Point(267, -1)
        Me.PanelCostiERicavi.Name = "PanelCostiERicavi"
        Me.PanelCostiERicavi.Size = New System.Drawing.Size(271, 62)
        Me.PanelCostiERicavi.TabIndex = 909
        '
        'txtTotVenduto
        '
        Me.txtTotVenduto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotVenduto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotVenduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTotVenduto.Location = New System.Drawing.Point(0, -2)
        Me.txtTotVenduto.Name = "txtTotVenduto"
        Me.txtTotVenduto.ReadOnly = True
        Me.txtTotVenduto.Size = New System.Drawing.Size(52, 23)
        Me.txtTotVenduto.TabIndex = 912
        Me.txtTotVenduto.TabStop = False
        Me.txtTotVenduto.Text = "0,00"
        Me.txtTotVenduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotVenduto.Visible = False
        '
        'Label98
        '
        Me.Label98.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(204, 19)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(55, 15)
        Me.Label98.TabIndex = 908
        Me.Label98.Text = "% Ricavo"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label96
        '
        Me.Label96.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(9, 19)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(61, 15)
        Me.Label96.TabIndex = 904
        Me.Label96.Text = "Tot. Costo"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotPercRIcavo
        '
        Me.txtTotPercRIcavo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotPercRIcavo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotPercRIcavo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTotPercRIcavo.Location = New System.Drawing.Point(204, 36)
        Me.txtTotPercRIcavo.Name = "txtTotPercRIcavo"
        Me.txtTotPercRIcavo.ReadOnly = True
        Me.txtTotPercRIcavo.Size = New System.Drawing.Size(62, 23)
        Me.txtTotPercRIcavo.TabIndex = 907
        Me.txtTotPercRIcavo.TabStop = False
        Me.txtTotPercRIcavo.Text = "0,00"
        Me.txtTotPercRIcavo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(106, 19)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(65, 15)
        Me.Label97.TabIndex = 906
        Me.Label97.Text = "Tot. Ricavo"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotRicavo_zero
        '
        Me.txtTotRicavo_zero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotRicavo_zero.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotRicavo_zero.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotRicavo_zero.Location = New System.Drawing.Point(106, 36)
        Me.txtTotRicavo_zero.Name = "txtTotRicavo_zero"
        Me.txtTotRicavo_zero.ReadOnly = True
        Me.txtTotRicavo_zero.Size = New System.Drawing.Size(92, 25)
        Me.txtTotRicavo_zero.TabIndex = 910
        Me.txtTotRicavo_zero.TabStop = False
        Me.txtTotRicavo_zero.Text = "0,00"
        Me.txtTotRicavo_zero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotCosto_Zero
        '
        Me.txtTotCosto_Zero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotCosto_Zero.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotCosto_Zero.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotCosto_Zero.Location = New System.Drawing.Point(9, 36)
        Me.txtTotCosto_Zero.Name = "txtTotCosto_Zero"
        Me.txtTotCosto_Zero.ReadOnly = True
        Me.txtTotCosto_Zero.Size = New System.Drawing.Size(92, 25)
        Me.txtTotCosto_Zero.TabIndex = 909
        Me.txtTotCosto_Zero.TabStop = False
        Me.txtTotCosto_Zero.Text = "0,00"
        Me.txtTotCosto_Zero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotCosto
        '
        Me.txtTotCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotCosto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotCosto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCosto.Location = New System.Drawing.Point(9, 36)
        Me.txtTotCosto.Name = "txtTotCosto"
        Me.txtTotCosto.ReadOnly = True
        Me.txtTotCosto.Size = New System.Drawing.Size(92, 25)
        Me.txtTotCosto.TabIndex = 903
        Me.txtTotCosto.TabStop = False
        Me.txtTotCosto.Text = "0,00"
        Me.txtTotCosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotRicavo
        '
        Me.txtTotRicavo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotRicavo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotRicavo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotRicavo.Location = New System.Drawing.Point(106, 36)
        Me.txtTotRicavo.Name = "txtTotRicavo"
        Me.txtTotRicavo.ReadOnly = True
        Me.txtTotRicavo.Size = New System.Drawing.Size(92, 25)
        Me.txtTotRicavo.TabIndex = 905
        Me.txtTotRicavo.TabStop = False
        Me.txtTotRicavo.Text = "0,00"
        Me.txtTotRicavo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotPercRIcavo_Zero
        '
        Me.txtTotPercRIcavo_Zero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotPercRIcavo_Zero.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotPercRIcavo_Zero.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPercRIcavo_Zero.Location = New System.Drawing.Point(204, 36)
        Me.txtTotPercRIcavo_Zero.Name = "txtTotPercRIcavo_Zero"
        Me.txtTotPercRIcavo_Zero.ReadOnly = True
        Me.txtTotPercRIcavo_Zero.Size = New System.Drawing.Size(62, 25)
        Me.txtTotPercRIcavo_Zero.TabIndex = 911
        Me.txtTotPercRIcavo_Zero.TabStop = False
        Me.txtTotPercRIcavo_Zero.Text = "0,00"
        Me.txtTotPercRIcavo_Zero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSplitPayment
        '
        Me.lblSplitPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSplitPayment.AutoSize = True
        Me.lblSplitPayment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplitPayment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSplitPayment.Location = New System.Drawing.Point(994, 1)
        Me.lblSplitPayment.Name = "lblSplitPayment"
        Me.lblSplitPayment.Size = New System.Drawing.Size(80, 15)
        Me.lblSplitPayment.TabIndex = 717
        Me.lblSplitPayment.Text = "Split Payment"
        Me.lblSplitPayment.Visible = False
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoreCella.Location = New System.Drawing.Point(600, 2)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(10, 22)
        Me.txtValoreCella.TabIndex = 704
        Me.txtValoreCella.Visible = False
        '
        'opzMovimentaMagazzino
        '
        Me.opzMovimentaMagazzino.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzMovimentaMagazzino.AutoSize = True
        Me.opzMovimentaMagazzino.Checked = True
        Me.opzMovimentaMagazzino.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzMovimentaMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMovimentaMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMovimentaMagazzino.ForeColor = System.Drawing.Color.Navy
        Me.opzMovimentaMagazzino.Location = New System.Drawing.Point(4, 1)
        Me.opzMovimentaMagazzino.Name = "opzMovimentaMagazzino"
        Me.opzMovimentaMagazzino.Size = New System.Drawing.Size(116, 17)
        Me.opzMovimentaMagazzino.TabIndex = 700
        Me.opzMovimentaMagazzino.Text = "Movimenta Mag."
        Me.opzMovimentaMagazzino.UseVisualStyleBackColor = True
        '
        'opzInsPrzIvato
        '
        Me.opzInsPrzIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzInsPrzIvato.AutoSize = True
        Me.opzInsPrzIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsPrzIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzInsPrzIvato.ForeColor = System.Drawing.Color.Navy
        Me.opzInsPrzIvato.Location = New System.Drawing.Point(4, 22)
        Me.opzInsPrzIvato.Name = "opzInsPrzIvato"
        Me.opzInsPrzIvato.Size = New System.Drawing.Size(81, 17)
        Me.opzInsPrzIvato.TabIndex = 699
        Me.opzInsPrzIvato.Text = "Prezzi Ivati"
        Me.opzInsPrzIvato.UseVisualStyleBackColor = True
        '
        'txtNettoAPagare
        '
        Me.txtNettoAPagare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNettoAPagare.BackColor = System.Drawing.SystemColors.Window
        Me.txtNettoAPagare.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtNettoAPagare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNettoAPagare.Location = New System.Drawing.Point(993, 36)
        Me.txtNettoAPagare.Name = "txtNettoAPagare"
        Me.txtNettoAPagare.ReadOnly = True
        Me.txtNettoAPagare.Size = New System.Drawing.Size(98, 25)
        Me.txtNettoAPagare.TabIndex = 697
        Me.txtNettoAPagare.TabStop = False
        Me.txtNettoAPagare.Text = "0,00"
        Me.txtNettoAPagare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNettoAPagare
        '
        Me.lblNettoAPagare.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNettoAPagare.AutoSize = True
        Me.lblNettoAPagare.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNettoAPagare.Location = New System.Drawing.Point(993, 20)
        Me.lblNettoAPagare.Name = "lblNettoAPagare"
        Me.lblNettoAPagare.Size = New System.Drawing.Size(80, 15)
        Me.lblNettoAPagare.TabIndex = 698
        Me.lblNettoAPagare.Text = "Totale dovuto"
        Me.lblNettoAPagare.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtRitAccontoSuImp
        '
        Me.txtRitAccontoSuImp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRitAccontoSuImp.BackColor = System.Drawing.SystemColors.Window
        Me.txtRitAccontoSuImp.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtRitAccontoSuImp.Location = New System.Drawing.Point(889, 36)
        Me.txtRitAccontoSuImp.Name = "txtRitAccontoSuImp"
        Me.txtRitAccontoSuImp.ReadOnly = True
        Me.txtRitAccontoSuImp.Size = New System.Drawing.Size(98, 25)
        Me.txtRitAccontoSuImp.TabIndex = 695
        Me.txtRitAccontoSuImp.TabStop = False
        Me.txtRitAccontoSuImp.Text = "0,00"
        Me.txtRitAccontoSuImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRitAccontoSuImpon
        '
        Me.lblRitAccontoSuImpon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRitAccontoSuImpon.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblRitAccontoSuImpon.Location = New System.Drawing.Point(873, 6)
        Me.lblRitAccontoSuImpon.Name = "lblRitAccontoSuImpon"
        Me.lblRitAccontoSuImpon.Size = New System.Drawing.Size(120, 27)
        Me.lblRitAccontoSuImpon.TabIndex = 696
        Me.lblRitAccontoSuImpon.Text = "Rit.Acconto (%) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "su Tot Impon."
        Me.lblRitAccontoSuImpon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtTotIvato
        '
        Me.txtTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIvato.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIvato.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotIvato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotIvato.Location = New System.Drawing.Point(773, 36)
        Me.txtTotIvato.Name = "txtTotIvato"
        Me.txtTotIvato.ReadOnly = True
        Me.txtTotIvato.Size = New System.Drawing.Size(110, 25)
        Me.txtTotIvato.TabIndex = 6
        Me.txtTotIvato.Text = "0,00"
        Me.txtTotIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotIVA
        '
        Me.txtTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIVA.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotIVA.Location = New System.Drawing.Point(659, 36)
        Me.txtTotIVA.Name = "txtTotIVA"
        Me.txtTotIVA.ReadOnly = True
        Me.txtTotIVA.Size = New System.Drawing.Size(110, 25)
        Me.txtTotIVA.TabIndex = 692
        Me.txtTotIVA.TabStop = False
        Me.txtTotIVA.Text = "0,00"
        Me.txtTotIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(544, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 15)
        Me.Label20.TabIndex = 691
        Me.Label20.Text = "Tot. Imponibile"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(772, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 15)
        Me.Label2.TabIndex = 583
        Me.Label2.Text = "Tot. Ivato"
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImponibile.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotImponibile.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtTotImponibile.Location = New System.Drawing.Point(544, 36)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(110, 25)
        Me.txtTotImponibile.TabIndex = 690
        Me.txtTotImponibile.TabStop = False
        Me.txtTotImponibile.Text = "0,00"
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(660, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 15)
        Me.Label21.TabIndex = 693
        Me.Label21.Text = "Totale IVA"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabDettagliDocumento)
        Me.TabControl1.Controls.Add(Me.TabIntestazione)
        Me.TabControl1.Controls.Add(Me.TabPageScadenzePag)
        Me.TabControl1.Controls.Add(Me.TabPageProvvigioni)
        Me.TabControl1.Controls.Add(Me.TabPageDocInclusi)
        Me.TabControl1.Controls.Add(Me.TabPageNote)
        Me.TabControl1.Controls.Add(Me.TabPageSpedizioni)
        Me.TabControl1.Controls.Add(Me.TabPageAllegati)
        Me.TabControl1.Controls.Add(Me.TabFatturaElettronica)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(-2, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1106, 517)
        Me.TabControl1.TabIndex = 697
        '
        'TabDettagliDocumento
        '
        Me.TabDettagliDocumento.BackColor = System.Drawing.Color.GhostWhite
        Me.TabDettagliDocumento.Controls.Add(Me.dgDettagli)
        Me.TabDettagliDocumento.Controls.Add(Me.Panel6)
        Me.TabDettagliDocumento.Controls.Add(Me.PanDettagliOpzioni)
        Me.TabDettagliDocumento.Controls.Add(Me.TabControl2)
        Me.TabDettagliDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabDettagliDocumento.Location = New System.Drawing.Point(4, 22)
        Me.TabDettagliDocumento.Name = "TabDettagliDocumento"
        Me.TabDettagliDocumento.Padding = New System.Windows.Forms.Padding(3)
    End Sub
End Class
