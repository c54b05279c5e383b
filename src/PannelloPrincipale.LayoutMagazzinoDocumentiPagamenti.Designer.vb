Partial Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        'NOTA: il codice che segue è richiesto da Progettazione Windows Form
        'Può essere modificato in Progettazione Windows Form.  
        'Non modificarlo nell'editor del codice.
        Me.btnFornitori.UseVisualStyleBackColor = False
        Me.btnClienti.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnClienti.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnClienti.ForeColor = System.Drawing.Color.White
        Me.btnClienti.Image = My.Resources.Resources.w10_user_64px
        Me.btnClienti.Location = New System.Drawing.Point(20, 17)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(152, 203)
        Me.btnClienti.TabIndex = 25
        Me.btnClienti.Text = "Clienti"
        Me.btnClienti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'TabPage_Magazzino
        '
        Me.TabPage_Magazzino.AutoScroll = True
        Me.TabPage_Magazzino.BackColor = System.Drawing.Color.White
        Me.TabPage_Magazzino.Controls.Add(Me.panelTastiArticoli)
        Me.TabPage_Magazzino.Controls.Add(Me.ImportaDatiInEscelToolStripMenuItem)
        Me.TabPage_Magazzino.Controls.Add(Me.MnuElencoArticoli)
        Me.TabPage_Magazzino.Controls.Add(Me.btnInventario)
        Me.TabPage_Magazzino.Controls.Add(Me.MnuArtInEsaurimento)
        Me.TabPage_Magazzino.Controls.Add(Me.Mnu_Statistiche)
        Me.TabPage_Magazzino.Controls.Add(Me.btnElencoMovimenti)
        Me.TabPage_Magazzino.Controls.Add(Me.btnArticoli)
        Me.TabPage_Magazzino.ImageIndex = 0
        Me.TabPage_Magazzino.Location = New System.Drawing.Point(4, 54)
        Me.TabPage_Magazzino.Name = "TabPage_Magazzino"
        Me.TabPage_Magazzino.Size = New System.Drawing.Size(1156, 367)
        Me.TabPage_Magazzino.TabIndex = 5
        Me.TabPage_Magazzino.Text = "Articoli / Magazzino"
        '
        'panelTastiArticoli
        '
        Me.panelTastiArticoli.Controls.Add(Me.btnVisAllButtonArticoli)
        Me.panelTastiArticoli.Controls.Add(Me.btnStampaEtichette)
        Me.panelTastiArticoli.Controls.Add(Me.btnMovCaricoNonFiscale)
        Me.panelTastiArticoli.Controls.Add(Me.MnuDocSpostamentoMerce)
        Me.panelTastiArticoli.Controls.Add(Me.DocDiScaricoNonFiscaleToolStripMenuItem)
        Me.panelTastiArticoli.Controls.Add(Me.btnScaricoArticoloNonFIscale)
        Me.panelTastiArticoli.Controls.Add(Me.MnuTraceLottiSeriali)
        Me.panelTastiArticoli.Controls.Add(Me.btnCaricoArticoloNonFIscale)
        Me.panelTastiArticoli.Controls.Add(Me.StampaArticoliToolStripMenuItem)
        Me.panelTastiArticoli.Controls.Add(Me.MnuSituazioneLottiScadenze)
        Me.panelTastiArticoli.Location = New System.Drawing.Point(500, 0)
        Me.panelTastiArticoli.Name = "panelTastiArticoli"
        Me.panelTastiArticoli.Size = New System.Drawing.Size(800, 438)
        Me.panelTastiArticoli.TabIndex = 63
        '
        'btnVisAllButtonArticoli
        '
        Me.btnVisAllButtonArticoli.BackColor = System.Drawing.Color.Transparent
        Me.btnVisAllButtonArticoli.BackgroundImage = My.Resources.Resources.w10menu_40px
        Me.btnVisAllButtonArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisAllButtonArticoli.FlatAppearance.BorderSize = 0
        Me.btnVisAllButtonArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisAllButtonArticoli.Location = New System.Drawing.Point(4, 17)
        Me.btnVisAllButtonArticoli.Name = "btnVisAllButtonArticoli"
        Me.btnVisAllButtonArticoli.Size = New System.Drawing.Size(35, 35)
        Me.btnVisAllButtonArticoli.TabIndex = 64
        Me.btnVisAllButtonArticoli.UseVisualStyleBackColor = False
        Me.btnVisAllButtonArticoli.Visible = False
        '
        'btnStampaEtichette
        '
        Me.btnStampaEtichette.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnStampaEtichette.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnStampaEtichette.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampaEtichette.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnStampaEtichette.ForeColor = System.Drawing.Color.White
        Me.btnStampaEtichette.Location = New System.Drawing.Point(540, 122)
        Me.btnStampaEtichette.Name = "btnStampaEtichette"
        Me.btnStampaEtichette.Size = New System.Drawing.Size(152, 98)
        Me.btnStampaEtichette.TabIndex = 49
        Me.btnStampaEtichette.Text = " Stampa Etichette"
        Me.btnStampaEtichette.UseVisualStyleBackColor = False
        '
        'btnMovCaricoNonFiscale
        '
        Me.btnMovCaricoNonFiscale.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnMovCaricoNonFiscale.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnMovCaricoNonFiscale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMovCaricoNonFiscale.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnMovCaricoNonFiscale.ForeColor = System.Drawing.Color.White
        Me.btnMovCaricoNonFiscale.Location = New System.Drawing.Point(379, 17)
        Me.btnMovCaricoNonFiscale.Name = "btnMovCaricoNonFiscale"
        Me.btnMovCaricoNonFiscale.Size = New System.Drawing.Size(152, 98)
        Me.btnMovCaricoNonFiscale.TabIndex = 50
        Me.btnMovCaricoNonFiscale.Text = "Doc. Carico " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "non Fiscale"
        Me.btnMovCaricoNonFiscale.UseVisualStyleBackColor = False
        '
        'MnuDocSpostamentoMerce
        '
        Me.MnuDocSpostamentoMerce.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.MnuDocSpostamentoMerce.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuDocSpostamentoMerce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuDocSpostamentoMerce.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuDocSpostamentoMerce.ForeColor = System.Drawing.Color.White
        Me.MnuDocSpostamentoMerce.Location = New System.Drawing.Point(57, 122)
        Me.MnuDocSpostamentoMerce.Name = "MnuDocSpostamentoMerce"
        Me.MnuDocSpostamentoMerce.Size = New System.Drawing.Size(313, 98)
        Me.MnuDocSpostamentoMerce.TabIndex = 60
        Me.MnuDocSpostamentoMerce.Text = " Doc. di Spostamento Merce"
        Me.MnuDocSpostamentoMerce.UseVisualStyleBackColor = False
        '
        'DocDiScaricoNonFiscaleToolStripMenuItem
        '
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.ContextMenuStrip = Me.mnuCambiaColore
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.Location = New System.Drawing.Point(540, 17)
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.Name = "DocDiScaricoNonFiscaleToolStripMenuItem"
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.Size = New System.Drawing.Size(152, 98)
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.TabIndex = 51
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.Text = " Doc. Scarico " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "non Fiscale"
        Me.DocDiScaricoNonFiscaleToolStripMenuItem.UseVisualStyleBackColor = False
        '
        'btnScaricoArticoloNonFIscale
        '
        Me.btnScaricoArticoloNonFIscale.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnScaricoArticoloNonFIscale.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnScaricoArticoloNonFIscale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScaricoArticoloNonFIscale.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnScaricoArticoloNonFIscale.ForeColor = System.Drawing.Color.White
        Me.btnScaricoArticoloNonFIscale.Location = New System.Drawing.Point(57, 17)
        Me.btnScaricoArticoloNonFIscale.Name = "btnScaricoArticoloNonFIscale"
        Me.btnScaricoArticoloNonFIscale.Size = New System.Drawing.Size(152, 98)
        Me.btnScaricoArticoloNonFIscale.TabIndex = 52
        Me.btnScaricoArticoloNonFIscale.Text = " Scarico Manuale"
        Me.btnScaricoArticoloNonFIscale.UseVisualStyleBackColor = False
        '
        'MnuTraceLottiSeriali
        '
        Me.MnuTraceLottiSeriali.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.MnuTraceLottiSeriali.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuTraceLottiSeriali.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuTraceLottiSeriali.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuTraceLottiSeriali.ForeColor = System.Drawing.Color.White
        Me.MnuTraceLottiSeriali.Location = New System.Drawing.Point(379, 227)
        Me.MnuTraceLottiSeriali.Name = "MnuTraceLottiSeriali"
        Me.MnuTraceLottiSeriali.Size = New System.Drawing.Size(313, 98)
        Me.MnuTraceLottiSeriali.TabIndex = 58
        Me.MnuTraceLottiSeriali.Text = " Tracciabilità Lotti / Seriali"
        Me.MnuTraceLottiSeriali.UseVisualStyleBackColor = False
        '
        'btnCaricoArticoloNonFIscale
        '
        Me.btnCaricoArticoloNonFIscale.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnCaricoArticoloNonFIscale.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnCaricoArticoloNonFIscale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCaricoArticoloNonFIscale.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnCaricoArticoloNonFIscale.ForeColor = System.Drawing.Color.White
        Me.btnCaricoArticoloNonFIscale.Location = New System.Drawing.Point(218, 17)
        Me.btnCaricoArticoloNonFIscale.Name = "btnCaricoArticoloNonFIscale"
        Me.btnCaricoArticoloNonFIscale.Size = New System.Drawing.Size(152, 98)
        Me.btnCaricoArticoloNonFIscale.TabIndex = 54
        Me.btnCaricoArticoloNonFIscale.Text = " Carico Manuale"
        Me.btnCaricoArticoloNonFIscale.UseVisualStyleBackColor = False
        '
        'StampaArticoliToolStripMenuItem
        '
        Me.StampaArticoliToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.StampaArticoliToolStripMenuItem.ContextMenuStrip = Me.mnuCambiaColore
        Me.StampaArticoliToolStripMenuItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StampaArticoliToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.StampaArticoliToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.StampaArticoliToolStripMenuItem.Location = New System.Drawing.Point(379, 122)
        Me.StampaArticoliToolStripMenuItem.Name = "StampaArticoliToolStripMenuItem"
        Me.StampaArticoliToolStripMenuItem.Size = New System.Drawing.Size(152, 98)
        Me.StampaArticoliToolStripMenuItem.TabIndex = 57
        Me.StampaArticoliToolStripMenuItem.Text = " Stampa Listini"
        Me.StampaArticoliToolStripMenuItem.UseVisualStyleBackColor = False
        '
        'MnuSituazioneLottiScadenze
        '
        Me.MnuSituazioneLottiScadenze.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.MnuSituazioneLottiScadenze.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuSituazioneLottiScadenze.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuSituazioneLottiScadenze.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuSituazioneLottiScadenze.ForeColor = System.Drawing.Color.White
        Me.MnuSituazioneLottiScadenze.Location = New System.Drawing.Point(57, 227)
        Me.MnuSituazioneLottiScadenze.Name = "MnuSituazioneLottiScadenze"
        Me.MnuSituazioneLottiScadenze.Size = New System.Drawing.Size(313, 98)
        Me.MnuSituazioneLottiScadenze.TabIndex = 55
        Me.MnuSituazioneLottiScadenze.Text = " Situazione Lotti / Scadenze - Seriali"
        Me.MnuSituazioneLottiScadenze.UseVisualStyleBackColor = False
        '
        'ImportaDatiInEscelToolStripMenuItem
        '
        Me.ImportaDatiInEscelToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.ImportaDatiInEscelToolStripMenuItem.ContextMenuStrip = Me.mnuCambiaColore
        Me.ImportaDatiInEscelToolStripMenuItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImportaDatiInEscelToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.ImportaDatiInEscelToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ImportaDatiInEscelToolStripMenuItem.Image = My.Resources.Resources.w10_microsoft_excel_64px1
        Me.ImportaDatiInEscelToolStripMenuItem.Location = New System.Drawing.Point(175, 329)
        Me.ImportaDatiInEscelToolStripMenuItem.Name = "ImportaDatiInEscelToolStripMenuItem"
        Me.ImportaDatiInEscelToolStripMenuItem.Size = New System.Drawing.Size(313, 98)
        Me.ImportaDatiInEscelToolStripMenuItem.TabIndex = 53
        Me.ImportaDatiInEscelToolStripMenuItem.Text = "Importa da file Excel"
        Me.ImportaDatiInEscelToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ImportaDatiInEscelToolStripMenuItem.UseVisualStyleBackColor = False
        '
        'MnuElencoArticoli
        '
        Me.MnuElencoArticoli.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.MnuElencoArticoli.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuElencoArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuElencoArticoli.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuElencoArticoli.ForeColor = System.Drawing.Color.White
        Me.MnuElencoArticoli.Image = My.Resources.Resources.w10_todo_list_64px
        Me.MnuElencoArticoli.Location = New System.Drawing.Point(20, 122)
        Me.MnuElencoArticoli.Name = "MnuElencoArticoli"
        Me.MnuElencoArticoli.Size = New System.Drawing.Size(152, 98)
        Me.MnuElencoArticoli.TabIndex = 62
        Me.MnuElencoArticoli.Text = "Elenco Articoli"
        Me.MnuElencoArticoli.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MnuElencoArticoli.UseVisualStyleBackColor = False
        '
        'btnInventario
        '
        Me.btnInventario.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnInventario.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnInventario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInventario.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnInventario.ForeColor = System.Drawing.Color.White
        Me.btnInventario.Image = My.Resources.Resources.w10_warehouse_64px
        Me.btnInventario.Location = New System.Drawing.Point(20, 227)
        Me.btnInventario.Name = "btnInventario"
        Me.btnInventario.Size = New System.Drawing.Size(152, 200)
        Me.btnInventario.TabIndex = 61
        Me.btnInventario.Text = " Inventario"
        Me.btnInventario.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnInventario.UseVisualStyleBackColor = False
        '
        'MnuArtInEsaurimento
        '
        Me.MnuArtInEsaurimento.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.MnuArtInEsaurimento.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuArtInEsaurimento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuArtInEsaurimento.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuArtInEsaurimento.ForeColor = System.Drawing.Color.White
        Me.MnuArtInEsaurimento.Image = My.Resources.Resources.decrease_64px
        Me.MnuArtInEsaurimento.Location = New System.Drawing.Point(175, 122)
        Me.MnuArtInEsaurimento.Name = "MnuArtInEsaurimento"
        Me.MnuArtInEsaurimento.Size = New System.Drawing.Size(158, 98)
        Me.MnuArtInEsaurimento.TabIndex = 59
        Me.MnuArtInEsaurimento.Text = "Sottoscorta"
        Me.MnuArtInEsaurimento.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MnuArtInEsaurimento.UseVisualStyleBackColor = False
        '
        'Mnu_Statistiche
        '
        Me.Mnu_Statistiche.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Mnu_Statistiche.ContextMenuStrip = Me.mnuCambiaColore
        Me.Mnu_Statistiche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Mnu_Statistiche.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Mnu_Statistiche.ForeColor = System.Drawing.Color.White
        Me.Mnu_Statistiche.Image = My.Resources.Resources.w10_chart_bar_50px
        Me.Mnu_Statistiche.Location = New System.Drawing.Point(175, 227)
        Me.Mnu_Statistiche.Name = "Mnu_Statistiche"
        Me.Mnu_Statistiche.Size = New System.Drawing.Size(313, 98)
        Me.Mnu_Statistiche.TabIndex = 56
        Me.Mnu_Statistiche.Text = " Statistiche"
        Me.Mnu_Statistiche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Mnu_Statistiche.UseVisualStyleBackColor = False
        '
        'btnElencoMovimenti
        '
        Me.btnElencoMovimenti.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnElencoMovimenti.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnElencoMovimenti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoMovimenti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnElencoMovimenti.ForeColor = System.Drawing.Color.White
        Me.btnElencoMovimenti.Image = My.Resources.Resources.w10_inventory_flow_64px
        Me.btnElencoMovimenti.Location = New System.Drawing.Point(336, 17)
        Me.btnElencoMovimenti.Name = "btnElencoMovimenti"
        Me.btnElencoMovimenti.Size = New System.Drawing.Size(152, 203)
        Me.btnElencoMovimenti.TabIndex = 48
        Me.btnElencoMovimenti.Text = " Elenco Movimenti"
        Me.btnElencoMovimenti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnElencoMovimenti.UseVisualStyleBackColor = False
        '
        'btnArticoli
        '
        Me.btnArticoli.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnArticoli.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArticoli.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnArticoli.ForeColor = System.Drawing.Color.White
        Me.btnArticoli.Image = My.Resources.Resources.w10_product_64px
        Me.btnArticoli.Location = New System.Drawing.Point(20, 17)
        Me.btnArticoli.Name = "btnArticoli"
        Me.btnArticoli.Size = New System.Drawing.Size(313, 98)
        Me.btnArticoli.TabIndex = 47
        Me.btnArticoli.Text = "Articoli"
        Me.btnArticoli.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnArticoli.UseVisualStyleBackColor = False
        '
        'TabPage_DocVendita
        '
        Me.TabPage_DocVendita.AutoScroll = True
        Me.TabPage_DocVendita.BackColor = System.Drawing.Color.White
        Me.TabPage_DocVendita.Controls.Add(Me.btnGestioneBuoni)
        Me.TabPage_DocVendita.Controls.Add(Me.panelTastiDocClienti)
        Me.TabPage_DocVendita.Controls.Add(Me.btnPrenventivoVendita)
        Me.TabPage_DocVendita.Controls.Add(Me.btnVBancoDoc)
        Me.TabPage_DocVendita.Controls.Add(Me.MnuVBancoModTouch)
        Me.TabPage_DocVendita.Controls.Add(Me.btnOrdiniCliente)
        Me.TabPage_DocVendita.Controls.Add(Me.btnDDTEmesso)
        Me.TabPage_DocVendita.Controls.Add(Me.btnFattAcca)
        Me.TabPage_DocVendita.Controls.Add(Me.btnFattImmediata)
        Me.TabPage_DocVendita.ImageIndex = 6
        Me.TabPage_DocVendita.Location = New System.Drawing.Point(4, 54)
        Me.TabPage_DocVendita.Name = "TabPage_DocVendita"
        Me.TabPage_DocVendita.Size = New System.Drawing.Size(1156, 367)
        Me.TabPage_DocVendita.TabIndex = 3
        Me.TabPage_DocVendita.Text = "Documenti Clienti"
        '
        'btnGestioneBuoni
        '
        Me.btnGestioneBuoni.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnGestioneBuoni.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnGestioneBuoni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGestioneBuoni.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnGestioneBuoni.ForeColor = System.Drawing.Color.White
        Me.btnGestioneBuoni.Image = My.Resources.Resources.w10_two_tickets_50px
        Me.btnGestioneBuoni.Location = New System.Drawing.Point(20, 329)
        Me.btnGestioneBuoni.Name = "btnGestioneBuoni"
        Me.btnGestioneBuoni.Size = New System.Drawing.Size(152, 98)
        Me.btnGestioneBuoni.TabIndex = 65
        Me.btnGestioneBuoni.Text = "Gestione Buoni"
        Me.btnGestioneBuoni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGestioneBuoni.UseVisualStyleBackColor = False
        '
        'panelTastiDocClienti
        '
        Me.panelTastiDocClienti.Controls.Add(Me.btnFatturaElettronica)
        Me.panelTastiDocClienti.Controls.Add(Me.btnVisAllButtonDocClienti)
        Me.panelTastiDocClienti.Controls.Add(Me.MnuGeneraFattDaDDT)
        Me.panelTastiDocClienti.Controls.Add(Me.MnuDocResoDalCliente)
        Me.panelTastiDocClienti.Controls.Add(Me.btnNotaAddebito)
        Me.panelTastiDocClienti.Controls.Add(Me.MnuGeneraFattDaOrdine)
        Me.panelTastiDocClienti.Controls.Add(Me.MnuGeneraFattDaPrev)
        Me.panelTastiDocClienti.Controls.Add(Me.btnFattProforma)
        Me.panelTastiDocClienti.Controls.Add(Me.btnFattNotaDiAccredito)
        Me.panelTastiDocClienti.Location = New System.Drawing.Point(502, 0)
        Me.panelTastiDocClienti.Name = "panelTastiDocClienti"
        Me.panelTastiDocClienti.Size = New System.Drawing.Size(900, 438)
        Me.panelTastiDocClienti.TabIndex = 64
        '
        'btnFatturaElettronica
        '
        Me.btnFatturaElettronica.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnFatturaElettronica.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnFatturaElettronica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFatturaElettronica.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnFatturaElettronica.ForeColor = System.Drawing.Color.White
        Me.btnFatturaElettronica.Image = My.Resources.Resources.w10_btnfattura_immediata_32px
        Me.btnFatturaElettronica.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnFatturaElettronica.Location = New System.Drawing.Point(219, 329)
        Me.btnFatturaElettronica.Name = "btnFatturaElettronica"
        Me.btnFatturaElettronica.Size = New System.Drawing.Size(313, 98)
        Me.btnFatturaElettronica.TabIndex = 65
        Me.btnFatturaElettronica.Text = "Fattura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Elettronica"
        Me.btnFatturaElettronica.UseVisualStyleBackColor = False
        '
        'btnVisAllButtonDocClienti
        '
        Me.btnVisAllButtonDocClienti.BackColor = System.Drawing.Color.Transparent
        Me.btnVisAllButtonDocClienti.BackgroundImage = My.Resources.Resources.w10menu_40px
        Me.btnVisAllButtonDocClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisAllButtonDocClienti.FlatAppearance.BorderSize = 0
        Me.btnVisAllButtonDocClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisAllButtonDocClienti.Location = New System.Drawing.Point(4, 17)
        Me.btnVisAllButtonDocClienti.Name = "btnVisAllButtonDocClienti"
        Me.btnVisAllButtonDocClienti.Size = New System.Drawing.Size(35, 35)
        Me.btnVisAllButtonDocClienti.TabIndex = 64
        Me.btnVisAllButtonDocClienti.UseVisualStyleBackColor = False
        Me.btnVisAllButtonDocClienti.Visible = False
        '
        'MnuGeneraFattDaDDT
        '
        Me.MnuGeneraFattDaDDT.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.MnuGeneraFattDaDDT.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuGeneraFattDaDDT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuGeneraFattDaDDT.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuGeneraFattDaDDT.ForeColor = System.Drawing.Color.White
        Me.MnuGeneraFattDaDDT.Location = New System.Drawing.Point(57, 329)
        Me.MnuGeneraFattDaDDT.Name = "MnuGeneraFattDaDDT"
        Me.MnuGeneraFattDaDDT.Size = New System.Drawing.Size(152, 98)
        Me.MnuGeneraFattDaDDT.TabIndex = 26
        Me.MnuGeneraFattDaDDT.Text = " Genera Fattura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da DDT"
        Me.MnuGeneraFattDaDDT.UseVisualStyleBackColor = False
        '
        'MnuDocResoDalCliente
        '
        Me.MnuDocResoDalCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.MnuDocResoDalCliente.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuDocResoDalCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuDocResoDalCliente.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuDocResoDalCliente.ForeColor = System.Drawing.Color.White
        Me.MnuDocResoDalCliente.Location = New System.Drawing.Point(57, 17)
        Me.MnuDocResoDalCliente.Name = "MnuDocResoDalCliente"
        Me.MnuDocResoDalCliente.Size = New System.Drawing.Size(313, 98)
        Me.MnuDocResoDalCliente.TabIndex = 22
        Me.MnuDocResoDalCliente.Text = " Reso da Cliente"
        Me.MnuDocResoDalCliente.UseVisualStyleBackColor = False
        '
        'btnNotaAddebito
        '
        Me.btnNotaAddebito.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnNotaAddebito.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnNotaAddebito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotaAddebito.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnNotaAddebito.ForeColor = System.Drawing.Color.White
        Me.btnNotaAddebito.Location = New System.Drawing.Point(379, 122)
        Me.btnNotaAddebito.Name = "btnNotaAddebito"
        Me.btnNotaAddebito.Size = New System.Drawing.Size(152, 98)
        Me.btnNotaAddebito.TabIndex = 24
        Me.btnNotaAddebito.Text = " Nota di Addebito"
        Me.btnNotaAddebito.UseVisualStyleBackColor = False
        '
        'MnuGeneraFattDaOrdine
        '
        Me.MnuGeneraFattDaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.MnuGeneraFattDaOrdine.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuGeneraFattDaOrdine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuGeneraFattDaOrdine.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuGeneraFattDaOrdine.ForeColor = System.Drawing.Color.White
        Me.MnuGeneraFattDaOrdine.Location = New System.Drawing.Point(57, 227)
        Me.MnuGeneraFattDaOrdine.Name = "MnuGeneraFattDaOrdine"
        Me.MnuGeneraFattDaOrdine.Size = New System.Drawing.Size(152, 98)
        Me.MnuGeneraFattDaOrdine.TabIndex = 17
        Me.MnuGeneraFattDaOrdine.Text = " Genera Fattura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da Ordine Cliente"
        Me.MnuGeneraFattDaOrdine.UseVisualStyleBackColor = False
        '
        'MnuGeneraFattDaPrev
        '
        Me.MnuGeneraFattDaPrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.MnuGeneraFattDaPrev.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuGeneraFattDaPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuGeneraFattDaPrev.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuGeneraFattDaPrev.ForeColor = System.Drawing.Color.White
        Me.MnuGeneraFattDaPrev.Location = New System.Drawing.Point(219, 227)
        Me.MnuGeneraFattDaPrev.Name = "MnuGeneraFattDaPrev"
        Me.MnuGeneraFattDaPrev.Size = New System.Drawing.Size(312, 98)
        Me.MnuGeneraFattDaPrev.TabIndex = 23
        Me.MnuGeneraFattDaPrev.Text = " Genera Fattura " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da Preventivo"
        Me.MnuGeneraFattDaPrev.UseVisualStyleBackColor = False
        '
        'btnFattProforma
        '
        Me.btnFattProforma.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnFattProforma.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnFattProforma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFattProforma.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnFattProforma.ForeColor = System.Drawing.Color.White
        Me.btnFattProforma.Location = New System.Drawing.Point(379, 17)
        Me.btnFattProforma.Name = "btnFattProforma"
        Me.btnFattProforma.Size = New System.Drawing.Size(152, 98)
        Me.btnFattProforma.TabIndex = 18
        Me.btnFattProforma.Text = " Fattura Proforma"
        Me.btnFattProforma.UseVisualStyleBackColor = False
        '
        'btnFattNotaDiAccredito
        '
        Me.btnFattNotaDiAccredito.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnFattNotaDiAccredito.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnFattNotaDiAccredito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFattNotaDiAccredito.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnFattNotaDiAccredito.ForeColor = System.Drawing.Color.White
        Me.btnFattNotaDiAccredito.Location = New System.Drawing.Point(57, 122)
        Me.btnFattNotaDiAccredito.Name = "btnFattNotaDiAccredito"
        Me.btnFattNotaDiAccredito.Size = New System.Drawing.Size(313, 98)
        Me.btnFattNotaDiAccredito.TabIndex = 20
        Me.btnFattNotaDiAccredito.Text = " Nota di Credito"
        Me.btnFattNotaDiAccredito.UseVisualStyleBackColor = False
        '
        'btnPrenventivoVendita
        '
        Me.btnPrenventivoVendita.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnPrenventivoVendita.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnPrenventivoVendita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrenventivoVendita.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnPrenventivoVendita.ForeColor = System.Drawing.Color.White
        Me.btnPrenventivoVendita.Image = My.Resources.Resources.w10_new_copy_50px
        Me.btnPrenventivoVendita.Location = New System.Drawing.Point(336, 17)
        Me.btnPrenventivoVendita.Name = "btnPrenventivoVendita"
        Me.btnPrenventivoVendita.Size = New System.Drawing.Size(152, 203)
        Me.btnPrenventivoVendita.TabIndex = 19
        Me.btnPrenventivoVendita.Text = " Preventivo"
        Me.btnPrenventivoVendita.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrenventivoVendita.UseVisualStyleBackColor = False
        '
        'btnVBancoDoc
        '
        Me.btnVBancoDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnVBancoDoc.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnVBancoDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVBancoDoc.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnVBancoDoc.ForeColor = System.Drawing.Color.White
        Me.btnVBancoDoc.Image = My.Resources.Resources.w10_cash_register_50px
        Me.btnVBancoDoc.Location = New System.Drawing.Point(20, 227)
        Me.btnVBancoDoc.Name = "btnVBancoDoc"
        Me.btnVBancoDoc.Size = New System.Drawing.Size(152, 98)
        Me.btnVBancoDoc.TabIndex = 16
        Me.btnVBancoDoc.Text = " Vendita al Banco"
        Me.btnVBancoDoc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVBancoDoc.UseVisualStyleBackColor = False
        '
        'MnuVBancoModTouch
        '
        Me.MnuVBancoModTouch.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.MnuVBancoModTouch.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuVBancoModTouch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuVBancoModTouch.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuVBancoModTouch.ForeColor = System.Drawing.Color.White
        Me.MnuVBancoModTouch.Image = My.Resources.Resources.w10_natural_user_interface_2_50px
        Me.MnuVBancoModTouch.Location = New System.Drawing.Point(178, 227)
        Me.MnuVBancoModTouch.Name = "MnuVBancoModTouch"
        Me.MnuVBancoModTouch.Size = New System.Drawing.Size(155, 200)
        Me.MnuVBancoModTouch.TabIndex = 15
        Me.MnuVBancoModTouch.Text = " Vendita al Banco Touch Screen"
        Me.MnuVBancoModTouch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MnuVBancoModTouch.UseVisualStyleBackColor = False
        '
        'btnOrdiniCliente
        '
        Me.btnOrdiniCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnOrdiniCliente.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnOrdiniCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOrdiniCliente.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnOrdiniCliente.ForeColor = System.Drawing.Color.White
        Me.btnOrdiniCliente.Image = My.Resources.Resources.w10_purchase_order_50px
        Me.btnOrdiniCliente.Location = New System.Drawing.Point(336, 329)
        Me.btnOrdiniCliente.Name = "btnOrdiniCliente"
        Me.btnOrdiniCliente.Size = New System.Drawing.Size(152, 98)
        Me.btnOrdiniCliente.TabIndex = 14
        Me.btnOrdiniCliente.Text = " Ordine Cliente"
        Me.btnOrdiniCliente.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOrdiniCliente.UseVisualStyleBackColor = False
        '
        'btnDDTEmesso
        '
        Me.btnDDTEmesso.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnDDTEmesso.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnDDTEmesso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDDTEmesso.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnDDTEmesso.ForeColor = System.Drawing.Color.White
        Me.btnDDTEmesso.Image = My.Resources.Resources.w10_in_transit_50px
        Me.btnDDTEmesso.Location = New System.Drawing.Point(336, 227)
        Me.btnDDTEmesso.Name = "btnDDTEmesso"
        Me.btnDDTEmesso.Size = New System.Drawing.Size(152, 98)
        Me.btnDDTEmesso.TabIndex = 13
        Me.btnDDTEmesso.Text = " D.D.T."
        Me.btnDDTEmesso.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDDTEmesso.UseVisualStyleBackColor = False
        '
        'btnFattAcca
        '
        Me.btnFattAcca.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnFattAcca.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnFattAcca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFattAcca.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnFattAcca.ForeColor = System.Drawing.Color.White
        Me.btnFattAcca.Image = My.Resources.Resources.w10_travel_document_50px
        Me.btnFattAcca.Location = New System.Drawing.Point(20, 122)
        Me.btnFattAcca.Name = "btnFattAcca"
        Me.btnFattAcca.Size = New System.Drawing.Size(313, 98)
        Me.btnFattAcca.TabIndex = 12
        Me.btnFattAcca.Text = "Fattura Accompagnatoria"
        Me.btnFattAcca.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFattAcca.UseVisualStyleBackColor = False
        '
        'btnFattImmediata
        '
        Me.btnFattImmediata.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnFattImmediata.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnFattImmediata.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFattImmediata.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnFattImmediata.ForeColor = System.Drawing.Color.White
        Me.btnFattImmediata.Image = My.Resources.Resources.w10_document_50px
        Me.btnFattImmediata.Location = New System.Drawing.Point(20, 17)
        Me.btnFattImmediata.Name = "btnFattImmediata"
        Me.btnFattImmediata.Size = New System.Drawing.Size(313, 98)
        Me.btnFattImmediata.TabIndex = 11
        Me.btnFattImmediata.Text = "Fattura Immediata"
        Me.btnFattImmediata.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFattImmediata.UseVisualStyleBackColor = False
        '
        'TabPage_DocFornitore
        '
        Me.TabPage_DocFornitore.AutoScroll = True
        Me.TabPage_DocFornitore.BackColor = System.Drawing.Color.White
        Me.TabPage_DocFornitore.Controls.Add(Me.panelTastiDocFornitori)
        Me.TabPage_DocFornitore.Controls.Add(Me.btnDDTAcqDaFornitore)
        Me.TabPage_DocFornitore.Controls.Add(Me.btnRegFattCaricoMag)
        Me.TabPage_DocFornitore.ImageIndex = 5
        Me.TabPage_DocFornitore.Location = New System.Drawing.Point(4, 54)
        Me.TabPage_DocFornitore.Name = "TabPage_DocFornitore"
        Me.TabPage_DocFornitore.Size = New System.Drawing.Size(1156, 367)
        Me.TabPage_DocFornitore.TabIndex = 4
        Me.TabPage_DocFornitore.Text = "Documenti Fornitore"
        '
        'panelTastiDocFornitori
        '
        Me.panelTastiDocFornitori.Controls.Add(Me.btnVisAllButtonDocFornitori)
        Me.panelTastiDocFornitori.Controls.Add(Me.btnOrdiniAcqAlFornitore)
        Me.panelTastiDocFornitori.Controls.Add(Me.MnuRegFattPagAlFornitore)
        Me.panelTastiDocFornitori.Controls.Add(Me.MnuImportaFIleXMLFatture)
        Me.panelTastiDocFornitori.Controls.Add(Me.MnuNotaAccreditoDaFornitore)
        Me.panelTastiDocFornitori.Controls.Add(Me.MnuDocResoAFornitore)
        Me.panelTastiDocFornitori.Location = New System.Drawing.Point(435, 0)
        Me.panelTastiDocFornitori.Name = "panelTastiDocFornitori"
        Me.panelTastiDocFornitori.Size = New System.Drawing.Size(900, 346)
        Me.panelTastiDocFornitori.TabIndex = 64
        '
        'btnVisAllButtonDocFornitori
        '
        Me.btnVisAllButtonDocFornitori.BackColor = System.Drawing.Color.Transparent
        Me.btnVisAllButtonDocFornitori.BackgroundImage = My.Resources.Resources.w10menu_40px
        Me.btnVisAllButtonDocFornitori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisAllButtonDocFornitori.FlatAppearance.BorderSize = 0
        Me.btnVisAllButtonDocFornitori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisAllButtonDocFornitori.Location = New System.Drawing.Point(4, 17)
        Me.btnVisAllButtonDocFornitori.Name = "btnVisAllButtonDocFornitori"
        Me.btnVisAllButtonDocFornitori.Size = New System.Drawing.Size(35, 35)
        Me.btnVisAllButtonDocFornitori.TabIndex = 64
        Me.btnVisAllButtonDocFornitori.UseVisualStyleBackColor = False
        Me.btnVisAllButtonDocFornitori.Visible = False
        '
        'btnOrdiniAcqAlFornitore
        '
        Me.btnOrdiniAcqAlFornitore.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnOrdiniAcqAlFornitore.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnOrdiniAcqAlFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOrdiniAcqAlFornitore.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnOrdiniAcqAlFornitore.ForeColor = System.Drawing.Color.White
        Me.btnOrdiniAcqAlFornitore.Location = New System.Drawing.Point(381, 122)
        Me.btnOrdiniAcqAlFornitore.Name = "btnOrdiniAcqAlFornitore"
        Me.btnOrdiniAcqAlFornitore.Size = New System.Drawing.Size(171, 98)
        Me.btnOrdiniAcqAlFornitore.TabIndex = 34
        Me.btnOrdiniAcqAlFornitore.Text = " Ordine di Acquisto " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "al Fornitore"
        Me.btnOrdiniAcqAlFornitore.UseVisualStyleBackColor = False
        '
        'MnuRegFattPagAlFornitore
        '
        Me.MnuRegFattPagAlFornitore.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.MnuRegFattPagAlFornitore.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuRegFattPagAlFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuRegFattPagAlFornitore.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuRegFattPagAlFornitore.ForeColor = System.Drawing.Color.White
        Me.MnuRegFattPagAlFornitore.Location = New System.Drawing.Point(60, 17)
        Me.MnuRegFattPagAlFornitore.Name = "MnuRegFattPagAlFornitore"
        Me.MnuRegFattPagAlFornitore.Size = New System.Drawing.Size(152, 203)
        Me.MnuRegFattPagAlFornitore.TabIndex = 31
        Me.MnuRegFattPagAlFornitore.Text = " Fattura Fornitore"
        Me.MnuRegFattPagAlFornitore.UseVisualStyleBackColor = False
        '
        'MnuImportaFIleXMLFatture
        '
        Me.MnuImportaFIleXMLFatture.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.MnuImportaFIleXMLFatture.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuImportaFIleXMLFatture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuImportaFIleXMLFatture.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuImportaFIleXMLFatture.ForeColor = System.Drawing.Color.White
        Me.MnuImportaFIleXMLFatture.Location = New System.Drawing.Point(60, 229)
        Me.MnuImportaFIleXMLFatture.Name = "MnuImportaFIleXMLFatture"
        Me.MnuImportaFIleXMLFatture.Size = New System.Drawing.Size(312, 98)
        Me.MnuImportaFIleXMLFatture.TabIndex = 33
        Me.MnuImportaFIleXMLFatture.Text = " Importa File XML / Fatture Acquisto"
        Me.MnuImportaFIleXMLFatture.UseVisualStyleBackColor = False
        '
        'MnuNotaAccreditoDaFornitore
        '
        Me.MnuNotaAccreditoDaFornitore.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.MnuNotaAccreditoDaFornitore.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuNotaAccreditoDaFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuNotaAccreditoDaFornitore.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuNotaAccreditoDaFornitore.ForeColor = System.Drawing.Color.White
        Me.MnuNotaAccreditoDaFornitore.Location = New System.Drawing.Point(381, 17)
        Me.MnuNotaAccreditoDaFornitore.Name = "MnuNotaAccreditoDaFornitore"
        Me.MnuNotaAccreditoDaFornitore.Size = New System.Drawing.Size(171, 98)
        Me.MnuNotaAccreditoDaFornitore.TabIndex = 30
        Me.MnuNotaAccreditoDaFornitore.Text = " Nota di Credito " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fornitore"
        Me.MnuNotaAccreditoDaFornitore.UseVisualStyleBackColor = False
        '
        'MnuDocResoAFornitore
        '
        Me.MnuDocResoAFornitore.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.MnuDocResoAFornitore.ContextMenuStrip = Me.mnuCambiaColore
        Me.MnuDocResoAFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuDocResoAFornitore.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.MnuDocResoAFornitore.ForeColor = System.Drawing.Color.White
        Me.MnuDocResoAFornitore.Location = New System.Drawing.Point(220, 17)
        Me.MnuDocResoAFornitore.Name = "MnuDocResoAFornitore"
        Me.MnuDocResoAFornitore.Size = New System.Drawing.Size(152, 203)
        Me.MnuDocResoAFornitore.TabIndex = 32
        Me.MnuDocResoAFornitore.Text = " Reso al Fornitore"
        Me.MnuDocResoAFornitore.UseVisualStyleBackColor = False
        '
        'btnDDTAcqDaFornitore
        '
        Me.btnDDTAcqDaFornitore.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnDDTAcqDaFornitore.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnDDTAcqDaFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDDTAcqDaFornitore.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnDDTAcqDaFornitore.ForeColor = System.Drawing.Color.White
        Me.btnDDTAcqDaFornitore.Image = My.Resources.Resources.w10_document_delivery_50px
        Me.btnDDTAcqDaFornitore.Location = New System.Drawing.Point(225, 17)
        Me.btnDDTAcqDaFornitore.Name = "btnDDTAcqDaFornitore"
        Me.btnDDTAcqDaFornitore.Size = New System.Drawing.Size(197, 310)
        Me.btnDDTAcqDaFornitore.TabIndex = 29
        Me.btnDDTAcqDaFornitore.Text = "D.D.T. Carico Magazzino "
        Me.btnDDTAcqDaFornitore.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDDTAcqDaFornitore.UseVisualStyleBackColor = False
        '
        'btnRegFattCaricoMag
        '
        Me.btnRegFattCaricoMag.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnRegFattCaricoMag.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnRegFattCaricoMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegFattCaricoMag.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnRegFattCaricoMag.ForeColor = System.Drawing.Color.White
        Me.btnRegFattCaricoMag.Image = My.Resources.Resources.w10_move_stock_50px
        Me.btnRegFattCaricoMag.Location = New System.Drawing.Point(20, 17)
        Me.btnRegFattCaricoMag.Name = "btnRegFattCaricoMag"
        Me.btnRegFattCaricoMag.Size = New System.Drawing.Size(197, 310)
        Me.btnRegFattCaricoMag.TabIndex = 28
        Me.btnRegFattCaricoMag.Text = "Fattura Carico Magazzino"
        Me.btnRegFattCaricoMag.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRegFattCaricoMag.UseVisualStyleBackColor = False
        '
        'TabPage_Pagamenti
        '
        Me.TabPage_Pagamenti.AutoScroll = True
        Me.TabPage_Pagamenti.BackColor = System.Drawing.Color.White
        Me.TabPage_Pagamenti.Controls.Add(Me.panelTastiPagamenti)
        Me.TabPage_Pagamenti.Controls.Add(Me.btnGestioneDocIncassiUscite)
        Me.TabPage_Pagamenti.Controls.Add(Me.btnScadPagamenti)
        Me.TabPage_Pagamenti.ImageIndex = 4
        Me.TabPage_Pagamenti.Location = New System.Drawing.Point(4, 54)
        Me.TabPage_Pagamenti.Name = "TabPage_Pagamenti"
        Me.TabPage_Pagamenti.Size = New System.Drawing.Size(1156, 367)
        Me.TabPage_Pagamenti.TabIndex = 6
        Me.TabPage_Pagamenti.Text = "Pagamenti"
        '
        'panelTastiPagamenti
        '
        Me.panelTastiPagamenti.Controls.Add(Me.btnVisAllButtonPagamenti)
        Me.panelTastiPagamenti.Controls.Add(Me.btnElencoPagamentoAssegni)
        Me.panelTastiPagamenti.Controls.Add(Me.btnEmissioneRIBA)
        Me.panelTastiPagamenti.Location = New System.Drawing.Point(435, 0)
        Me.panelTastiPagamenti.Name = "panelTastiPagamenti"
        Me.panelTastiPagamenti.Size = New System.Drawing.Size(900, 346)
        Me.panelTastiPagamenti.TabIndex = 65
        '
        'btnVisAllButtonPagamenti
        '
        Me.btnVisAllButtonPagamenti.BackColor = System.Drawing.Color.Transparent
        Me.btnVisAllButtonPagamenti.BackgroundImage = My.Resources.Resources.w10menu_40px
        Me.btnVisAllButtonPagamenti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisAllButtonPagamenti.FlatAppearance.BorderSize = 0
        Me.btnVisAllButtonPagamenti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisAllButtonPagamenti.Location = New System.Drawing.Point(4, 17)
        Me.btnVisAllButtonPagamenti.Name = "btnVisAllButtonPagamenti"
        Me.btnVisAllButtonPagamenti.Size = New System.Drawing.Size(35, 35)
        Me.btnVisAllButtonPagamenti.TabIndex = 64
        Me.btnVisAllButtonPagamenti.UseVisualStyleBackColor = False
        Me.btnVisAllButtonPagamenti.Visible = False
        '
        'btnElencoPagamentoAssegni
        '
        Me.btnElencoPagamentoAssegni.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnElencoPagamentoAssegni.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnElencoPagamentoAssegni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoPagamentoAssegni.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnElencoPagamentoAssegni.ForeColor = System.Drawing.Color.White
        Me.btnElencoPagamentoAssegni.Location = New System.Drawing.Point(60, 17)
        Me.btnElencoPagamentoAssegni.Name = "btnElencoPagamentoAssegni"
        Me.btnElencoPagamentoAssegni.Size = New System.Drawing.Size(152, 203)
        Me.btnElencoPagamentoAssegni.TabIndex = 25
        Me.btnElencoPagamentoAssegni.Text = " Gestione Assegni"
        Me.btnElencoPagamentoAssegni.UseVisualStyleBackColor = False
        '
        'btnEmissioneRIBA
        '
        Me.btnEmissioneRIBA.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnEmissioneRIBA.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnEmissioneRIBA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmissioneRIBA.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnEmissioneRIBA.ForeColor = System.Drawing.Color.White
        Me.btnEmissioneRIBA.Location = New System.Drawing.Point(220, 17)
        Me.btnEmissioneRIBA.Name = "btnEmissioneRIBA"
        Me.btnEmissioneRIBA.Size = New System.Drawing.Size(152, 203)
        Me.btnEmissioneRIBA.TabIndex = 24
        Me.btnEmissioneRIBA.Text = " Emissione RI.BA."
        Me.btnEmissioneRIBA.UseVisualStyleBackColor = False
        '
        'btnGestioneDocIncassiUscite
        '
        Me.btnGestioneDocIncassiUscite.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnGestioneDocIncassiUscite.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnGestioneDocIncassiUscite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGestioneDocIncassiUscite.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnGestioneDocIncassiUscite.ForeColor = System.Drawing.Color.White
        Me.btnGestioneDocIncassiUscite.Image = My.Resources.Resources.w10_money_circulation_50px
        Me.btnGestioneDocIncassiUscite.Location = New System.Drawing.Point(225, 17)
        Me.btnGestioneDocIncassiUscite.Name = "btnGestioneDocIncassiUscite"
        Me.btnGestioneDocIncassiUscite.Size = New System.Drawing.Size(197, 310)
        Me.btnGestioneDocIncassiUscite.TabIndex = 22
        Me.btnGestioneDocIncassiUscite.Text = " Doc. Entrate / Uscite"
        Me.btnGestioneDocIncassiUscite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGestioneDocIncassiUscite.UseVisualStyleBackColor = False
        '
        'btnScadPagamenti
        '
        Me.btnScadPagamenti.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnScadPagamenti.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnScadPagamenti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScadPagamenti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnScadPagamenti.ForeColor = System.Drawing.Color.White
        Me.btnScadPagamenti.Image = My.Resources.Resources.w10_edit_calendar_50px
        Me.btnScadPagamenti.Location = New System.Drawing.Point(20, 17)
        Me.btnScadPagamenti.Name = "btnScadPagamenti"
        Me.btnScadPagamenti.Size = New System.Drawing.Size(197, 310)
        Me.btnScadPagamenti.TabIndex = 21
        Me.btnScadPagamenti.Text = " Scadenze Pagamenti"
        Me.btnScadPagamenti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnScadPagamenti.UseVisualStyleBackColor = False
        '
        'TabPage_Contabilità
        '
        Me.TabPage_Contabilità.AutoScroll = True
        Me.TabPage_Contabilità.BackColor = System.Drawing.Color.White
        Me.TabPage_Contabilità.Controls.Add(Me.btnContiPredefiniti)
        Me.TabPage_Contabilità.Controls.Add(Me.btnLibroContabile)
        Me.TabPage_Contabilità.Controls.Add(Me.btnPianoDeiConti)
        Me.TabPage_Contabilità.Controls.Add(Me.btnBilancio)
        Me.TabPage_Contabilità.Controls.Add(Me.btnScadenzarioIva)
        Me.TabPage_Contabilità.Controls.Add(Me.panelTastiDocContabilità)
        Me.TabPage_Contabilità.Controls.Add(Me.btnPrimaNotaIva)
        Me.TabPage_Contabilità.Controls.Add(Me.btnPrimaNotaContabile)
        Me.TabPage_Contabilità.ImageIndex = 3
        Me.TabPage_Contabilità.Location = New System.Drawing.Point(4, 54)
        Me.TabPage_Contabilità.Name = "TabPage_Contabilità"
        Me.TabPage_Contabilità.Size = New System.Drawing.Size(1156, 367)
        Me.TabPage_Contabilità.TabIndex = 8
        Me.TabPage_Contabilità.Text = "Contabilità"
        '
        'btnContiPredefiniti
        '
        Me.btnContiPredefiniti.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnContiPredefiniti.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnContiPredefiniti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContiPredefiniti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnContiPredefiniti.ForeColor = System.Drawing.Color.White
        Me.btnContiPredefiniti.Image = My.Resources.Resources.binder_50px
        Me.btnContiPredefiniti.Location = New System.Drawing.Point(336, 329)
        Me.btnContiPredefiniti.Name = "btnContiPredefiniti"
        Me.btnContiPredefiniti.Size = New System.Drawing.Size(152, 98)
        Me.btnContiPredefiniti.TabIndex = 68
        Me.btnContiPredefiniti.Text = "Conti Predefiniti"
        Me.btnContiPredefiniti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnContiPredefiniti.UseVisualStyleBackColor = False
        '
        'btnLibroContabile
        '
        Me.btnLibroContabile.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnLibroContabile.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnLibroContabile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLibroContabile.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnLibroContabile.ForeColor = System.Drawing.Color.White
        Me.btnLibroContabile.Image = My.Resources.Resources.cashbook_50px
        Me.btnLibroContabile.Location = New System.Drawing.Point(20, 122)
        Me.btnLibroContabile.Name = "btnLibroContabile"
        Me.btnLibroContabile.Size = New System.Drawing.Size(155, 200)
        Me.btnLibroContabile.TabIndex = 67
        Me.btnLibroContabile.Text = "Libro Contabile"
        Me.btnLibroContabile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnLibroContabile.UseVisualStyleBackColor = False
        '
        'btnPianoDeiConti
        '
        Me.btnPianoDeiConti.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnPianoDeiConti.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnPianoDeiConti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPianoDeiConti.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnPianoDeiConti.ForeColor = System.Drawing.Color.White
        Me.btnPianoDeiConti.Image = My.Resources.Resources.general_ledger_50px
        Me.btnPianoDeiConti.Location = New System.Drawing.Point(182, 224)
        Me.btnPianoDeiConti.Name = "btnPianoDeiConti"
        Me.btnPianoDeiConti.Size = New System.Drawing.Size(306, 98)
        Me.btnPianoDeiConti.TabIndex = 67
        Me.btnPianoDeiConti.Text = "Piano dei conti"
        Me.btnPianoDeiConti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPianoDeiConti.UseVisualStyleBackColor = False
        '
        'btnBilancio
        '
        Me.btnBilancio.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.btnBilancio.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnBilancio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBilancio.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnBilancio.ForeColor = System.Drawing.Color.White
        Me.btnBilancio.Image = My.Resources.Resources.customs_clearance_50px
        Me.btnBilancio.Location = New System.Drawing.Point(20, 329)
        Me.btnBilancio.Name = "btnBilancio"
        Me.btnBilancio.Size = New System.Drawing.Size(313, 98)
        Me.btnBilancio.TabIndex = 66
        Me.btnBilancio.Text = "Bilancio"
        Me.btnBilancio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBilancio.UseVisualStyleBackColor = False
        '
        'btnScadenzarioIva
        '
        Me.btnScadenzarioIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnScadenzarioIva.ContextMenuStrip = Me.mnuCambiaColore
        Me.btnScadenzarioIva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScadenzarioIva.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.btnScadenzarioIva.ForeColor = System.Drawing.Color.White
        Me.btnScadenzarioIva.Image = My.Resources.Resources.timesheet_50px
        Me.btnScadenzarioIva.Location = New System.Drawing.Point(336, 17)
    End Sub

End Class
