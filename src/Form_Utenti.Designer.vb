<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Utenti
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Utenti))
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnRicerca = New System.Windows.Forms.Button()
        Me.btnSelUtente = New System.Windows.Forms.Button()
        Me.lblRicerca = New System.Windows.Forms.Label()
        Me.cmbUsername = New System.Windows.Forms.ComboBox()
        Me.lblRicercaPer = New System.Windows.Forms.Label()
        Me.PanRicerca = New System.Windows.Forms.Panel()
        Me.cmbNominativo = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txtAmministratore = New System.Windows.Forms.TextBox()
        Me.lblUtente = New System.Windows.Forms.Label()
        Me.txtRicerca = New System.Windows.Forms.TextBox()
        Me.TabUtenti = New System.Windows.Forms.TabControl()
        Me.TabPrivilegi = New System.Windows.Forms.TabPage()
        Me.LinkSelezionaTutto = New System.Windows.Forms.LinkLabel()
        Me.panPrivilegi = New System.Windows.Forms.Panel()
        Me.GroupPlanning = New System.Windows.Forms.GroupBox()
        Me.opzGestPlanning = New System.Windows.Forms.CheckBox()
        Me.grp_MagAssociato = New System.Windows.Forms.GroupBox()
        Me.btnSelezionaMag = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtIDMagazzinoAssoc = New System.Windows.Forms.TextBox()
        Me.lnkAnnullaMag = New System.Windows.Forms.LinkLabel()
        Me.txtMagazzino = New System.Windows.Forms.TextBox()
        Me.GroupImpostazioniVarie = New System.Windows.Forms.GroupBox()
        Me.opzMemo = New System.Windows.Forms.CheckBox()
        Me.opzInvioEmail = New System.Windows.Forms.CheckBox()
        Me.opzImpostazioni = New System.Windows.Forms.CheckBox()
        Me.opzModificaPrezzi = New System.Windows.Forms.CheckBox()
        Me.opzElencoProvvigioni = New System.Windows.Forms.CheckBox()
        Me.GroupTabelle = New System.Windows.Forms.GroupBox()
        Me.opzTabDescrListini = New System.Windows.Forms.CheckBox()
        Me.opzTabMagazzini = New System.Windows.Forms.CheckBox()
        Me.opzTabTipologiaConti = New System.Windows.Forms.CheckBox()
        Me.opzTabElencoBanche = New System.Windows.Forms.CheckBox()
        Me.opzTabModPagamenti = New System.Windows.Forms.CheckBox()
        Me.opzTabAliqIva = New System.Windows.Forms.CheckBox()
        Me.GroupContabEPag = New System.Windows.Forms.GroupBox()
        Me.opzGestPagamFornitori = New System.Windows.Forms.CheckBox()
        Me.opzGestPagClienti = New System.Windows.Forms.CheckBox()
        Me.opzPrimaNotaIva = New System.Windows.Forms.CheckBox()
        Me.opzPrimaNotaContabile = New System.Windows.Forms.CheckBox()
        Me.opzScadenzarioIVA = New System.Windows.Forms.CheckBox()
        Me.GroupMagazzino = New System.Windows.Forms.GroupBox()
        Me.opzScarico = New System.Windows.Forms.CheckBox()
        Me.opzCarico = New System.Windows.Forms.CheckBox()
        Me.opzSpostaMerci = New System.Windows.Forms.CheckBox()
        Me.opzMovimenti = New System.Windows.Forms.CheckBox()
        Me.opzInventario = New System.Windows.Forms.CheckBox()
        Me.GroupAnagrafica = New System.Windows.Forms.GroupBox()
        Me.opzClienti = New System.Windows.Forms.CheckBox()
        Me.opzFornitori = New System.Windows.Forms.CheckBox()
        Me.opzArticoli = New System.Windows.Forms.CheckBox()
        Me.opzUtenti = New System.Windows.Forms.CheckBox()
        Me.opzAgenti = New System.Windows.Forms.CheckBox()
        Me.GroupDocumenti = New System.Windows.Forms.GroupBox()
        Me.opzRicFiscale = New System.Windows.Forms.CheckBox()
        Me.opzOrdiniAcquisto = New System.Windows.Forms.CheckBox()
        Me.opzRegFattFOrnitore = New System.Windows.Forms.CheckBox()
        Me.opzDDtDaFornitore = New System.Windows.Forms.CheckBox()
        Me.opzFattVendita = New System.Windows.Forms.CheckBox()
        Me.opzOrdiniVendita = New System.Windows.Forms.CheckBox()
        Me.opzPrevVendita = New System.Windows.Forms.CheckBox()
        Me.opzVenditaBanco = New System.Windows.Forms.CheckBox()
        Me.opzDDTVendita = New System.Windows.Forms.CheckBox()
        Me.opzRegFattCarico = New System.Windows.Forms.CheckBox()
        Me.opzNotaAccredito = New System.Windows.Forms.CheckBox()
        Me.LinkDisattivaTutto = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtIDUtente2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDataUltimoAccesso = New System.Windows.Forms.TextBox()
        Me.opzSospendiAccount = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.opzAmministratore = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPassInserita = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.TabAltreInformazioni = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNominativo = New System.Windows.Forms.TextBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.txtPos = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MnuNomeUtente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNominativo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuRicerca = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnInserisci = New System.Windows.Forms.Button()
        Me.panPulsanti = New System.Windows.Forms.Panel()
        Me.Panel6.SuspendLayout()
        Me.TabUtenti.SuspendLayout()
        Me.TabPrivilegi.SuspendLayout()
        Me.panPrivilegi.SuspendLayout()
        Me.GroupPlanning.SuspendLayout()
        Me.grp_MagAssociato.SuspendLayout()
        Me.GroupImpostazioniVarie.SuspendLayout()
        Me.GroupTabelle.SuspendLayout()
        Me.GroupContabEPag.SuspendLayout()
        Me.GroupMagazzino.SuspendLayout()
        Me.GroupAnagrafica.SuspendLayout()
        Me.GroupDocumenti.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabAltreInformazioni.SuspendLayout()
        Me.ContextMenuRicerca.SuspendLayout()
        Me.panPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel6.Controls.Add(Me.btnRicerca)
        Me.Panel6.Controls.Add(Me.btnSelUtente)
        Me.Panel6.Controls.Add(Me.lblRicerca)
        Me.Panel6.Controls.Add(Me.cmbUsername)
        Me.Panel6.Controls.Add(Me.lblRicercaPer)
        Me.Panel6.Controls.Add(Me.PanRicerca)
        Me.Panel6.Controls.Add(Me.cmbNominativo)
        Me.Panel6.Controls.Add(Me.Label41)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.TextBox1)
        Me.Panel6.Controls.Add(Me.txtAmministratore)
        Me.Panel6.Controls.Add(Me.lblUtente)
        Me.Panel6.Controls.Add(Me.txtRicerca)
        Me.Panel6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel6.Location = New System.Drawing.Point(2, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(854, 69)
        Me.Panel6.TabIndex = 71
        '
        'btnRicerca
        '
        Me.btnRicerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRicerca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRicerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRicerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRicerca.ForeColor = System.Drawing.Color.Black
        Me.btnRicerca.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnRicerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRicerca.Location = New System.Drawing.Point(494, 17)
        Me.btnRicerca.Name = "btnRicerca"
        Me.btnRicerca.Size = New System.Drawing.Size(81, 30)
        Me.btnRicerca.TabIndex = 673
        Me.btnRicerca.Text = "Scegli"
        Me.btnRicerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRicerca.UseVisualStyleBackColor = False
        '
        'btnSelUtente
        '
        Me.btnSelUtente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelUtente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelUtente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelUtente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelUtente.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelUtente.Location = New System.Drawing.Point(579, 17)
        Me.btnSelUtente.Name = "btnSelUtente"
        Me.btnSelUtente.Size = New System.Drawing.Size(30, 30)
        Me.btnSelUtente.TabIndex = 672
        Me.btnSelUtente.UseVisualStyleBackColor = False
        '
        'lblRicerca
        '
        Me.lblRicerca.AutoSize = True
        Me.lblRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblRicerca.ForeColor = System.Drawing.Color.White
        Me.lblRicerca.Location = New System.Drawing.Point(114, 3)
        Me.lblRicerca.Name = "lblRicerca"
        Me.lblRicerca.Size = New System.Drawing.Size(70, 13)
        Me.lblRicerca.TabIndex = 671
        Me.lblRicerca.Text = "Nome Utente"
        '
        'cmbUsername
        '
        Me.cmbUsername.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUsername.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUsername.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUsername.DisplayMember = "SocietàCL"
        Me.cmbUsername.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbUsername.FormattingEnabled = True
        Me.cmbUsername.Location = New System.Drawing.Point(108, 22)
        Me.cmbUsername.Name = "cmbUsername"
        Me.cmbUsername.Size = New System.Drawing.Size(384, 21)
        Me.cmbUsername.TabIndex = 669
        Me.cmbUsername.ValueMember = "IDCliente"
        '
        'lblRicercaPer
        '
        Me.lblRicercaPer.AutoSize = True
        Me.lblRicercaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRicercaPer.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.lblRicercaPer.ForeColor = System.Drawing.Color.White
        Me.lblRicercaPer.Location = New System.Drawing.Point(7, 26)
        Me.lblRicercaPer.Name = "lblRicercaPer"
        Me.lblRicercaPer.Size = New System.Drawing.Size(90, 17)
        Me.lblRicercaPer.TabIndex = 667
        Me.lblRicercaPer.Text = "Ricerca Per  ▼"
        '
        'PanRicerca
        '
        Me.PanRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanRicerca.Location = New System.Drawing.Point(10, 32)
        Me.PanRicerca.Name = "PanRicerca"
        Me.PanRicerca.Size = New System.Drawing.Size(92, 10)
        Me.PanRicerca.TabIndex = 668
        '
        'cmbNominativo
        '
        Me.cmbNominativo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbNominativo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNominativo.DisplayMember = "SocietàCL"
        Me.cmbNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNominativo.FormattingEnabled = True
        Me.cmbNominativo.Location = New System.Drawing.Point(108, 21)
        Me.cmbNominativo.Name = "cmbNominativo"
        Me.cmbNominativo.Size = New System.Drawing.Size(384, 21)
        Me.cmbNominativo.TabIndex = 464
        Me.cmbNominativo.ValueMember = "IDCliente"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(620, 6)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 13)
        Me.Label41.TabIndex = 456
        Me.Label41.Text = "IDUtenteCorrente"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label41.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(634, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(84, 13)
        Me.Label44.TabIndex = 458
        Me.Label44.Text = "amministratore"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label44.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.TextBox1.Location = New System.Drawing.Point(722, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(68, 22)
        Me.TextBox1.TabIndex = 455
        Me.TextBox1.Visible = False
        '
        'txtAmministratore
        '
        Me.txtAmministratore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtAmministratore.Location = New System.Drawing.Point(722, 21)
        Me.txtAmministratore.Name = "txtAmministratore"
        Me.txtAmministratore.Size = New System.Drawing.Size(68, 22)
        Me.txtAmministratore.TabIndex = 457
        Me.txtAmministratore.Visible = False
        '
        'lblUtente
        '
        Me.lblUtente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.lblUtente.ForeColor = System.Drawing.Color.White
        Me.lblUtente.Location = New System.Drawing.Point(2, 47)
        Me.lblUtente.Name = "lblUtente"
        Me.lblUtente.Size = New System.Drawing.Size(792, 18)
        Me.lblUtente.TabIndex = 455
        Me.lblUtente.Text = "Utente"
        Me.lblUtente.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRicerca
        '
        Me.txtRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtRicerca.Location = New System.Drawing.Point(108, 22)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.Size = New System.Drawing.Size(384, 22)
        Me.txtRicerca.TabIndex = 670
        '
        'TabUtenti
        '
        Me.TabUtenti.Controls.Add(Me.TabPrivilegi)
        Me.TabUtenti.Controls.Add(Me.TabAltreInformazioni)
        Me.TabUtenti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.TabUtenti.Location = New System.Drawing.Point(-1, 73)
        Me.TabUtenti.Name = "TabUtenti"
        Me.TabUtenti.SelectedIndex = 0
        Me.TabUtenti.Size = New System.Drawing.Size(857, 482)
        Me.TabUtenti.TabIndex = 456
        '
        'TabPrivilegi
        '
        Me.TabPrivilegi.AutoScroll = True
        Me.TabPrivilegi.Controls.Add(Me.LinkSelezionaTutto)
        Me.TabPrivilegi.Controls.Add(Me.panPrivilegi)
        Me.TabPrivilegi.Controls.Add(Me.LinkDisattivaTutto)
        Me.TabPrivilegi.Controls.Add(Me.Label15)
        Me.TabPrivilegi.Controls.Add(Me.Panel1)
        Me.TabPrivilegi.Location = New System.Drawing.Point(4, 22)
        Me.TabPrivilegi.Name = "TabPrivilegi"
        Me.TabPrivilegi.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPrivilegi.Size = New System.Drawing.Size(849, 456)
        Me.TabPrivilegi.TabIndex = 1
        Me.TabPrivilegi.Text = "DATI LOGIN E PRIVILEGI"
        Me.TabPrivilegi.UseVisualStyleBackColor = True
        '
        'LinkSelezionaTutto
        '
        Me.LinkSelezionaTutto.AutoSize = True
        Me.LinkSelezionaTutto.Location = New System.Drawing.Point(17, 106)
        Me.LinkSelezionaTutto.Name = "LinkSelezionaTutto"
        Me.LinkSelezionaTutto.Size = New System.Drawing.Size(84, 13)
        Me.LinkSelezionaTutto.TabIndex = 66
        Me.LinkSelezionaTutto.TabStop = True
        Me.LinkSelezionaTutto.Text = "SelezionaTutto"
        '
        'panPrivilegi
        '
        Me.panPrivilegi.Controls.Add(Me.GroupPlanning)
        Me.panPrivilegi.Controls.Add(Me.grp_MagAssociato)
        Me.panPrivilegi.Controls.Add(Me.GroupImpostazioniVarie)
        Me.panPrivilegi.Controls.Add(Me.GroupTabelle)
        Me.panPrivilegi.Controls.Add(Me.GroupContabEPag)
        Me.panPrivilegi.Controls.Add(Me.GroupMagazzino)
        Me.panPrivilegi.Controls.Add(Me.GroupAnagrafica)
        Me.panPrivilegi.Controls.Add(Me.GroupDocumenti)
        Me.panPrivilegi.Location = New System.Drawing.Point(3, 122)
        Me.panPrivilegi.Name = "panPrivilegi"
        Me.panPrivilegi.Size = New System.Drawing.Size(840, 331)
        Me.panPrivilegi.TabIndex = 27
        '
        'GroupPlanning
        '
        Me.GroupPlanning.Controls.Add(Me.opzGestPlanning)
        Me.GroupPlanning.Location = New System.Drawing.Point(546, 258)
        Me.GroupPlanning.Name = "GroupPlanning"
        Me.GroupPlanning.Size = New System.Drawing.Size(291, 70)
        Me.GroupPlanning.TabIndex = 76
        Me.GroupPlanning.TabStop = False
        '
        'opzGestPlanning
        '
        Me.opzGestPlanning.AutoSize = True
        Me.opzGestPlanning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGestPlanning.Location = New System.Drawing.Point(9, 19)
        Me.opzGestPlanning.Name = "opzGestPlanning"
        Me.opzGestPlanning.Size = New System.Drawing.Size(178, 17)
        Me.opzGestPlanning.TabIndex = 63
        Me.opzGestPlanning.Text = "Gest. Planning Appuntamenti"
        Me.opzGestPlanning.UseVisualStyleBackColor = True
        '
        'grp_MagAssociato
        '
        Me.grp_MagAssociato.Controls.Add(Me.btnSelezionaMag)
        Me.grp_MagAssociato.Controls.Add(Me.Label2)
        Me.grp_MagAssociato.Controls.Add(Me.Label23)
        Me.grp_MagAssociato.Controls.Add(Me.txtIDMagazzinoAssoc)
        Me.grp_MagAssociato.Controls.Add(Me.lnkAnnullaMag)
        Me.grp_MagAssociato.Controls.Add(Me.txtMagazzino)
        Me.grp_MagAssociato.Location = New System.Drawing.Point(546, 156)
        Me.grp_MagAssociato.Name = "grp_MagAssociato"
        Me.grp_MagAssociato.Size = New System.Drawing.Size(291, 103)
        Me.grp_MagAssociato.TabIndex = 75
        Me.grp_MagAssociato.TabStop = False
        Me.grp_MagAssociato.Text = "Magazzino Utente"
        '
        'btnSelezionaMag
        '
        Me.btnSelezionaMag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelezionaMag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelezionaMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelezionaMag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelezionaMag.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelezionaMag.Location = New System.Drawing.Point(258, 41)
        Me.btnSelezionaMag.Name = "btnSelezionaMag"
        Me.btnSelezionaMag.Size = New System.Drawing.Size(30, 30)
        Me.btnSelezionaMag.TabIndex = 673
        Me.btnSelezionaMag.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Location = New System.Drawing.Point(6, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 26)
        Me.Label2.TabIndex = 696
        Me.Label2.Text = "L'impostazione comporterà l'impossibilità " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di utilizza" &
    "re altri magazzini"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(9, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 13)
        Me.Label23.TabIndex = 693
        Me.Label23.Text = "Magazzino associato"
        '
        'txtIDMagazzinoAssoc
        '
        Me.txtIDMagazzinoAssoc.Location = New System.Drawing.Point(137, 21)
        Me.txtIDMagazzinoAssoc.Name = "txtIDMagazzinoAssoc"
        Me.txtIDMagazzinoAssoc.Size = New System.Drawing.Size(64, 22)
        Me.txtIDMagazzinoAssoc.TabIndex = 695
        Me.txtIDMagazzinoAssoc.Visible = False
        '
        'lnkAnnullaMag
        '
        Me.lnkAnnullaMag.AutoSize = True
        Me.lnkAnnullaMag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lnkAnnullaMag.Location = New System.Drawing.Point(204, 29)
        Me.lnkAnnullaMag.Name = "lnkAnnullaMag"
        Me.lnkAnnullaMag.Size = New System.Drawing.Size(48, 13)
        Me.lnkAnnullaMag.TabIndex = 694
        Me.lnkAnnullaMag.TabStop = True
        Me.lnkAnnullaMag.Text = "Cancella"
        '
        'txtMagazzino
        '
        Me.txtMagazzino.AcceptsReturn = True
        Me.txtMagazzino.AcceptsTab = True
        Me.txtMagazzino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtMagazzino.Location = New System.Drawing.Point(5, 45)
        Me.txtMagazzino.Name = "txtMagazzino"
        Me.txtMagazzino.ReadOnly = True
        Me.txtMagazzino.Size = New System.Drawing.Size(250, 22)
        Me.txtMagazzino.TabIndex = 691
        '
        'GroupImpostazioniVarie
        '
        Me.GroupImpostazioniVarie.Controls.Add(Me.opzMemo)
        Me.GroupImpostazioniVarie.Controls.Add(Me.opzInvioEmail)
        Me.GroupImpostazioniVarie.Controls.Add(Me.opzImpostazioni)
        Me.GroupImpostazioniVarie.Controls.Add(Me.opzModificaPrezzi)
        Me.GroupImpostazioniVarie.Controls.Add(Me.opzElencoProvvigioni)
        Me.GroupImpostazioniVarie.Location = New System.Drawing.Point(343, 156)
        Me.GroupImpostazioniVarie.Name = "GroupImpostazioniVarie"
        Me.GroupImpostazioniVarie.Size = New System.Drawing.Size(199, 172)
        Me.GroupImpostazioniVarie.TabIndex = 70
        Me.GroupImpostazioniVarie.TabStop = False
        Me.GroupImpostazioniVarie.Text = "Impostazioni Varie"
        '
        'opzMemo
        '
        Me.opzMemo.AutoSize = True
        Me.opzMemo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMemo.Location = New System.Drawing.Point(6, 118)
        Me.opzMemo.Name = "opzMemo"
        Me.opzMemo.Size = New System.Drawing.Size(87, 17)
        Me.opzMemo.TabIndex = 71
        Me.opzMemo.Text = "Promemoria"
        Me.opzMemo.UseVisualStyleBackColor = True
        '
        'opzInvioEmail
        '
        Me.opzInvioEmail.AutoSize = True
        Me.opzInvioEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInvioEmail.Location = New System.Drawing.Point(6, 96)
        Me.opzInvioEmail.Name = "opzInvioEmail"
        Me.opzInvioEmail.Size = New System.Drawing.Size(85, 17)
        Me.opzInvioEmail.TabIndex = 65
        Me.opzInvioEmail.Text = "Invio E Mail"
        Me.opzInvioEmail.UseVisualStyleBackColor = True
        '
        'opzImpostazioni
        '
        Me.opzImpostazioni.AutoSize = True
        Me.opzImpostazioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzImpostazioni.Location = New System.Drawing.Point(6, 25)
        Me.opzImpostazioni.Name = "opzImpostazioni"
        Me.opzImpostazioni.Size = New System.Drawing.Size(137, 17)
        Me.opzImpostazioni.TabIndex = 22
        Me.opzImpostazioni.Text = "Impostazioni generali"
        Me.opzImpostazioni.UseVisualStyleBackColor = True
        '
        'opzModificaPrezzi
        '
        Me.opzModificaPrezzi.AutoSize = True
        Me.opzModificaPrezzi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzModificaPrezzi.Location = New System.Drawing.Point(6, 49)
        Me.opzModificaPrezzi.Name = "opzModificaPrezzi"
        Me.opzModificaPrezzi.Size = New System.Drawing.Size(163, 17)
        Me.opzModificaPrezzi.TabIndex = 62
        Me.opzModificaPrezzi.Text = "Modifica Prezzi, Qtà, Listini"
        Me.opzModificaPrezzi.UseVisualStyleBackColor = True
        '
        'opzElencoProvvigioni
        '
        Me.opzElencoProvvigioni.AutoSize = True
        Me.opzElencoProvvigioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzElencoProvvigioni.Location = New System.Drawing.Point(6, 73)
        Me.opzElencoProvvigioni.Name = "opzElencoProvvigioni"
        Me.opzElencoProvvigioni.Size = New System.Drawing.Size(157, 17)
        Me.opzElencoProvvigioni.TabIndex = 64
        Me.opzElencoProvvigioni.Text = "Elenco Provvigioni Agenti"
        Me.opzElencoProvvigioni.UseVisualStyleBackColor = True
        '
        'GroupTabelle
        '
        Me.GroupTabelle.Controls.Add(Me.opzTabDescrListini)
        Me.GroupTabelle.Controls.Add(Me.opzTabMagazzini)
        Me.GroupTabelle.Controls.Add(Me.opzTabTipologiaConti)
        Me.GroupTabelle.Controls.Add(Me.opzTabElencoBanche)
        Me.GroupTabelle.Controls.Add(Me.opzTabModPagamenti)
        Me.GroupTabelle.Controls.Add(Me.opzTabAliqIva)
        Me.GroupTabelle.Location = New System.Drawing.Point(6, 137)
        Me.GroupTabelle.Name = "GroupTabelle"
        Me.GroupTabelle.Size = New System.Drawing.Size(161, 193)
        Me.GroupTabelle.TabIndex = 69
        Me.GroupTabelle.TabStop = False
        Me.GroupTabelle.Text = "Tabelle"
        '
        'opzTabDescrListini
        '
        Me.opzTabDescrListini.AutoSize = True
        Me.opzTabDescrListini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabDescrListini.Location = New System.Drawing.Point(6, 137)
        Me.opzTabDescrListini.Name = "opzTabDescrListini"
        Me.opzTabDescrListini.Size = New System.Drawing.Size(118, 17)
        Me.opzTabDescrListini.TabIndex = 67
        Me.opzTabDescrListini.Text = "Listini Descrizione"
        Me.opzTabDescrListini.UseVisualStyleBackColor = True
        '
        'opzTabMagazzini
        '
        Me.opzTabMagazzini.AutoSize = True
        Me.opzTabMagazzini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabMagazzini.Location = New System.Drawing.Point(6, 114)
        Me.opzTabMagazzini.Name = "opzTabMagazzini"
        Me.opzTabMagazzini.Size = New System.Drawing.Size(78, 17)
        Me.opzTabMagazzini.TabIndex = 66
        Me.opzTabMagazzini.Text = "Magazzini"
        Me.opzTabMagazzini.UseVisualStyleBackColor = True
        '
        'opzTabTipologiaConti
        '
        Me.opzTabTipologiaConti.AutoSize = True
        Me.opzTabTipologiaConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabTipologiaConti.Location = New System.Drawing.Point(6, 91)
        Me.opzTabTipologiaConti.Name = "opzTabTipologiaConti"
        Me.opzTabTipologiaConti.Size = New System.Drawing.Size(106, 17)
        Me.opzTabTipologiaConti.TabIndex = 65
        Me.opzTabTipologiaConti.Text = "Tipologia Conti"
        Me.opzTabTipologiaConti.UseVisualStyleBackColor = True
        '
        'opzTabElencoBanche
        '
        Me.opzTabElencoBanche.AutoSize = True
        Me.opzTabElencoBanche.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabElencoBanche.Location = New System.Drawing.Point(6, 67)
        Me.opzTabElencoBanche.Name = "opzTabElencoBanche"
        Me.opzTabElencoBanche.Size = New System.Drawing.Size(100, 17)
        Me.opzTabElencoBanche.TabIndex = 64
        Me.opzTabElencoBanche.Text = "Elenco Banche"
        Me.opzTabElencoBanche.UseVisualStyleBackColor = True
        '
        'opzTabModPagamenti
        '
        Me.opzTabModPagamenti.AutoSize = True
        Me.opzTabModPagamenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabModPagamenti.Location = New System.Drawing.Point(6, 43)
        Me.opzTabModPagamenti.Name = "opzTabModPagamenti"
        Me.opzTabModPagamenti.Size = New System.Drawing.Size(129, 17)
        Me.opzTabModPagamenti.TabIndex = 63
        Me.opzTabModPagamenti.Text = "Modalità Pagamenti"
        Me.opzTabModPagamenti.UseVisualStyleBackColor = True
        '
        'opzTabAliqIva
        '
        Me.opzTabAliqIva.AutoSize = True
        Me.opzTabAliqIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTabAliqIva.Location = New System.Drawing.Point(6, 19)
        Me.opzTabAliqIva.Name = "opzTabAliqIva"
        Me.opzTabAliqIva.Size = New System.Drawing.Size(87, 17)
        Me.opzTabAliqIva.TabIndex = 62
        Me.opzTabAliqIva.Text = "Aliquote Iva"
        Me.opzTabAliqIva.UseVisualStyleBackColor = True
        '
        'GroupContabEPag
        '
        Me.GroupContabEPag.Controls.Add(Me.opzGestPagamFornitori)
        Me.GroupContabEPag.Controls.Add(Me.opzGestPagClienti)
        Me.GroupContabEPag.Controls.Add(Me.opzPrimaNotaIva)
        Me.GroupContabEPag.Controls.Add(Me.opzPrimaNotaContabile)
        Me.GroupContabEPag.Controls.Add(Me.opzScadenzarioIVA)
        Me.GroupContabEPag.Location = New System.Drawing.Point(546, 3)
        Me.GroupContabEPag.Name = "GroupContabEPag"
        Me.GroupContabEPag.Size = New System.Drawing.Size(291, 153)
        Me.GroupContabEPag.TabIndex = 68
        Me.GroupContabEPag.TabStop = False
        Me.GroupContabEPag.Text = "Contabilità e Pagamenti"
        '
        'opzGestPagamFornitori
        '
        Me.opzGestPagamFornitori.AutoSize = True
        Me.opzGestPagamFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGestPagamFornitori.Location = New System.Drawing.Point(9, 114)
        Me.opzGestPagamFornitori.Name = "opzGestPagamFornitori"
        Me.opzGestPagamFornitori.Size = New System.Drawing.Size(157, 17)
        Me.opzGestPagamFornitori.TabIndex = 62
        Me.opzGestPagamFornitori.Text = "Gest. Pagamenti Fornitori"
        Me.opzGestPagamFornitori.UseVisualStyleBackColor = True
        '
        'opzGestPagClienti
        '
        Me.opzGestPagClienti.AutoSize = True
        Me.opzGestPagClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGestPagClienti.Location = New System.Drawing.Point(9, 90)
        Me.opzGestPagClienti.Name = "opzGestPagClienti"
        Me.opzGestPagClienti.Size = New System.Drawing.Size(145, 17)
        Me.opzGestPagClienti.TabIndex = 61
        Me.opzGestPagClienti.Text = "Gest. Pagamenti Clienti"
        Me.opzGestPagClienti.UseVisualStyleBackColor = True
        '
        'opzPrimaNotaIva
        '
        Me.opzPrimaNotaIva.AutoSize = True
        Me.opzPrimaNotaIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrimaNotaIva.Location = New System.Drawing.Point(9, 44)
        Me.opzPrimaNotaIva.Name = "opzPrimaNotaIva"
        Me.opzPrimaNotaIva.Size = New System.Drawing.Size(71, 17)
        Me.opzPrimaNotaIva.TabIndex = 36
        Me.opzPrimaNotaIva.Text = "Prima Iva"
        Me.opzPrimaNotaIva.UseVisualStyleBackColor = True
        '
        'opzPrimaNotaContabile
        '
        Me.opzPrimaNotaContabile.AutoSize = True
        Me.opzPrimaNotaContabile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrimaNotaContabile.Location = New System.Drawing.Point(9, 21)
        Me.opzPrimaNotaContabile.Name = "opzPrimaNotaContabile"
        Me.opzPrimaNotaContabile.Size = New System.Drawing.Size(135, 17)
        Me.opzPrimaNotaContabile.TabIndex = 35
        Me.opzPrimaNotaContabile.Text = "Prima Nota Contabile"
        Me.opzPrimaNotaContabile.UseVisualStyleBackColor = True
        '
        'opzScadenzarioIVA
        '
        Me.opzScadenzarioIVA.AutoSize = True
        Me.opzScadenzarioIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzScadenzarioIVA.Location = New System.Drawing.Point(9, 67)
        Me.opzScadenzarioIVA.Name = "opzScadenzarioIVA"
        Me.opzScadenzarioIVA.Size = New System.Drawing.Size(107, 17)
        Me.opzScadenzarioIVA.TabIndex = 60
        Me.opzScadenzarioIVA.Text = "Scadenzario IVA"
        Me.opzScadenzarioIVA.UseVisualStyleBackColor = True
        '
        'GroupMagazzino
        '
        Me.GroupMagazzino.Controls.Add(Me.opzScarico)
        Me.GroupMagazzino.Controls.Add(Me.opzCarico)
        Me.GroupMagazzino.Controls.Add(Me.opzSpostaMerci)
        Me.GroupMagazzino.Controls.Add(Me.opzMovimenti)
        Me.GroupMagazzino.Controls.Add(Me.opzInventario)
        Me.GroupMagazzino.Location = New System.Drawing.Point(342, 3)
        Me.GroupMagazzino.Name = "GroupMagazzino"
        Me.GroupMagazzino.Size = New System.Drawing.Size(200, 153)
        Me.GroupMagazzino.TabIndex = 67
        Me.GroupMagazzino.TabStop = False
        Me.GroupMagazzino.Text = "Magazzino (Accesso)"
        '
        'opzScarico
        '
        Me.opzScarico.AutoSize = True
        Me.opzScarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzScarico.Location = New System.Drawing.Point(9, 107)
        Me.opzScarico.Name = "opzScarico"
        Me.opzScarico.Size = New System.Drawing.Size(62, 17)
        Me.opzScarico.TabIndex = 46
        Me.opzScarico.Text = "Scarico"
        Me.opzScarico.UseVisualStyleBackColor = True
        '
        'opzCarico
        '
        Me.opzCarico.AutoSize = True
        Me.opzCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCarico.Location = New System.Drawing.Point(9, 85)
        Me.opzCarico.Name = "opzCarico"
        Me.opzCarico.Size = New System.Drawing.Size(58, 17)
        Me.opzCarico.TabIndex = 45
        Me.opzCarico.Text = "Carico"
        Me.opzCarico.UseVisualStyleBackColor = True
        '
        'opzSpostaMerci
        '
        Me.opzSpostaMerci.AutoSize = True
        Me.opzSpostaMerci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSpostaMerci.Location = New System.Drawing.Point(9, 63)
        Me.opzSpostaMerci.Name = "opzSpostaMerci"
        Me.opzSpostaMerci.Size = New System.Drawing.Size(125, 17)
        Me.opzSpostaMerci.TabIndex = 44
        Me.opzSpostaMerci.Text = "Spostamento Merci"
        Me.opzSpostaMerci.UseVisualStyleBackColor = True
        '
        'opzMovimenti
        '
        Me.opzMovimenti.AutoSize = True
        Me.opzMovimenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMovimenti.Location = New System.Drawing.Point(9, 19)
        Me.opzMovimenti.Name = "opzMovimenti"
        Me.opzMovimenti.Size = New System.Drawing.Size(139, 17)
        Me.opzMovimenti.TabIndex = 40
        Me.opzMovimenti.Text = "Movimenti Magazzino"
        Me.opzMovimenti.UseVisualStyleBackColor = True
        '
        'opzInventario
        '
        Me.opzInventario.AutoSize = True
        Me.opzInventario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInventario.Location = New System.Drawing.Point(9, 41)
        Me.opzInventario.Name = "opzInventario"
        Me.opzInventario.Size = New System.Drawing.Size(78, 17)
        Me.opzInventario.TabIndex = 43
        Me.opzInventario.Text = "Inventario"
        Me.opzInventario.UseVisualStyleBackColor = True
        '
        'GroupAnagrafica
        '
        Me.GroupAnagrafica.Controls.Add(Me.opzClienti)
        Me.GroupAnagrafica.Controls.Add(Me.opzFornitori)
        Me.GroupAnagrafica.Controls.Add(Me.opzArticoli)
        Me.GroupAnagrafica.Controls.Add(Me.opzUtenti)
        Me.GroupAnagrafica.Controls.Add(Me.opzAgenti)
        Me.GroupAnagrafica.Location = New System.Drawing.Point(6, 3)
        Me.GroupAnagrafica.Name = "GroupAnagrafica"
        Me.GroupAnagrafica.Size = New System.Drawing.Size(161, 131)
        Me.GroupAnagrafica.TabIndex = 66
        Me.GroupAnagrafica.TabStop = False
        Me.GroupAnagrafica.Text = "Anagrafica (Accesso)"
        '
        'opzClienti
        '
        Me.opzClienti.AutoSize = True
        Me.opzClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzClienti.Location = New System.Drawing.Point(6, 21)
        Me.opzClienti.Name = "opzClienti"
        Me.opzClienti.Size = New System.Drawing.Size(59, 17)
        Me.opzClienti.TabIndex = 23
        Me.opzClienti.Text = "Clienti"
        Me.opzClienti.UseVisualStyleBackColor = True
        '
        'opzFornitori
        '
        Me.opzFornitori.AutoSize = True
        Me.opzFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFornitori.Location = New System.Drawing.Point(6, 42)
        Me.opzFornitori.Name = "opzFornitori"
        Me.opzFornitori.Size = New System.Drawing.Size(71, 17)
        Me.opzFornitori.TabIndex = 24
        Me.opzFornitori.Text = "Fornitori"
        Me.opzFornitori.UseVisualStyleBackColor = True
        '
        'opzArticoli
        '
        Me.opzArticoli.AutoSize = True
        Me.opzArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzArticoli.Location = New System.Drawing.Point(6, 65)
        Me.opzArticoli.Name = "opzArticoli"
        Me.opzArticoli.Size = New System.Drawing.Size(62, 17)
        Me.opzArticoli.TabIndex = 33
        Me.opzArticoli.Text = "Articoli"
        Me.opzArticoli.UseVisualStyleBackColor = True
        '
        'opzUtenti
        '
        Me.opzUtenti.AutoSize = True
        Me.opzUtenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUtenti.Location = New System.Drawing.Point(6, 88)
        Me.opzUtenti.Name = "opzUtenti"
        Me.opzUtenti.Size = New System.Drawing.Size(58, 17)
        Me.opzUtenti.TabIndex = 31
        Me.opzUtenti.Text = "Utenti"
        Me.opzUtenti.UseVisualStyleBackColor = True
        '
        'opzAgenti
        '
        Me.opzAgenti.AutoSize = True
        Me.opzAgenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAgenti.Location = New System.Drawing.Point(6, 111)
        Me.opzAgenti.Name = "opzAgenti"
        Me.opzAgenti.Size = New System.Drawing.Size(60, 17)
        Me.opzAgenti.TabIndex = 37
        Me.opzAgenti.Text = "Agenti"
        Me.opzAgenti.UseVisualStyleBackColor = True
        '
        'GroupDocumenti
        '
        Me.GroupDocumenti.Controls.Add(Me.opzRicFiscale)
        Me.GroupDocumenti.Controls.Add(Me.opzOrdiniAcquisto)
        Me.GroupDocumenti.Controls.Add(Me.opzRegFattFOrnitore)
        Me.GroupDocumenti.Controls.Add(Me.opzDDtDaFornitore)
        Me.GroupDocumenti.Controls.Add(Me.opzFattVendita)
        Me.GroupDocumenti.Controls.Add(Me.opzOrdiniVendita)
        Me.GroupDocumenti.Controls.Add(Me.opzPrevVendita)
        Me.GroupDocumenti.Controls.Add(Me.opzVenditaBanco)
        Me.GroupDocumenti.Controls.Add(Me.opzDDTVendita)
        Me.GroupDocumenti.Controls.Add(Me.opzRegFattCarico)
        Me.GroupDocumenti.Controls.Add(Me.opzNotaAccredito)
        Me.GroupDocumenti.Location = New System.Drawing.Point(173, 3)
        Me.GroupDocumenti.Name = "GroupDocumenti"
        Me.GroupDocumenti.Size = New System.Drawing.Size(164, 325)
        Me.GroupDocumenti.TabIndex = 65
        Me.GroupDocumenti.TabStop = False
        Me.GroupDocumenti.Text = "Documenti (Accesso)"
        '
        'opzRicFiscale
        '
        Me.opzRicFiscale.AutoSize = True
        Me.opzRicFiscale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRicFiscale.Location = New System.Drawing.Point(6, 239)
        Me.opzRicFiscale.Name = "opzRicFiscale"
        Me.opzRicFiscale.Size = New System.Drawing.Size(106, 17)
        Me.opzRicFiscale.TabIndex = 46
        Me.opzRicFiscale.Text = "Ricevuta Fiscale"
        Me.opzRicFiscale.UseVisualStyleBackColor = True
        '
        'opzOrdiniAcquisto
        '
        Me.opzOrdiniAcquisto.AutoSize = True
        Me.opzOrdiniAcquisto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdiniAcquisto.Location = New System.Drawing.Point(6, 173)
        Me.opzOrdiniAcquisto.Name = "opzOrdiniAcquisto"
        Me.opzOrdiniAcquisto.Size = New System.Drawing.Size(120, 17)
        Me.opzOrdiniAcquisto.TabIndex = 45
        Me.opzOrdiniAcquisto.Text = "Ordini di Acquisto"
        Me.opzOrdiniAcquisto.UseVisualStyleBackColor = True
        '
        'opzRegFattFOrnitore
        '
        Me.opzRegFattFOrnitore.AutoSize = True
        Me.opzRegFattFOrnitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRegFattFOrnitore.Location = New System.Drawing.Point(6, 129)
        Me.opzRegFattFOrnitore.Name = "opzRegFattFOrnitore"
        Me.opzRegFattFOrnitore.Size = New System.Drawing.Size(156, 17)
        Me.opzRegFattFOrnitore.TabIndex = 44
        Me.opzRegFattFOrnitore.Text = "Reg. Fatture da Fornitore"
        Me.opzRegFattFOrnitore.UseVisualStyleBackColor = True
        '
        'opzDDtDaFornitore
        '
        Me.opzDDtDaFornitore.AutoSize = True
        Me.opzDDtDaFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDDtDaFornitore.Location = New System.Drawing.Point(6, 85)
        Me.opzDDtDaFornitore.Name = "opzDDtDaFornitore"
        Me.opzDDtDaFornitore.Size = New System.Drawing.Size(124, 17)
        Me.opzDDtDaFornitore.TabIndex = 43
        Me.opzDDtDaFornitore.Text = "D.D.T. da Fornitore"
        Me.opzDDtDaFornitore.UseVisualStyleBackColor = True
        '
        'opzFattVendita
        '
        Me.opzFattVendita.AutoSize = True
        Me.opzFattVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFattVendita.Location = New System.Drawing.Point(6, 19)
        Me.opzFattVendita.Name = "opzFattVendita"
        Me.opzFattVendita.Size = New System.Drawing.Size(105, 17)
        Me.opzFattVendita.TabIndex = 25
        Me.opzFattVendita.Text = "Fattura Vendita"
        Me.opzFattVendita.UseVisualStyleBackColor = True
        '
        'opzOrdiniVendita
        '
        Me.opzOrdiniVendita.AutoSize = True
        Me.opzOrdiniVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdiniVendita.Location = New System.Drawing.Point(6, 151)
        Me.opzOrdiniVendita.Name = "opzOrdiniVendita"
        Me.opzOrdiniVendita.Size = New System.Drawing.Size(114, 17)
        Me.opzOrdiniVendita.TabIndex = 42
        Me.opzOrdiniVendita.Text = "Ordini di Vendita"
        Me.opzOrdiniVendita.UseVisualStyleBackColor = True
        '
        'opzPrevVendita
        '
        Me.opzPrevVendita.AutoSize = True
        Me.opzPrevVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrevVendita.Location = New System.Drawing.Point(6, 41)
        Me.opzPrevVendita.Name = "opzPrevVendita"
        Me.opzPrevVendita.Size = New System.Drawing.Size(75, 17)
        Me.opzPrevVendita.TabIndex = 26
        Me.opzPrevVendita.Text = "Preventivi"
        Me.opzPrevVendita.UseVisualStyleBackColor = True
        '
        'opzVenditaBanco
        '
        Me.opzVenditaBanco.AutoSize = True
        Me.opzVenditaBanco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVenditaBanco.Location = New System.Drawing.Point(6, 195)
        Me.opzVenditaBanco.Name = "opzVenditaBanco"
        Me.opzVenditaBanco.Size = New System.Drawing.Size(111, 17)
        Me.opzVenditaBanco.TabIndex = 27
        Me.opzVenditaBanco.Text = "Vendita al Banco"
        Me.opzVenditaBanco.UseVisualStyleBackColor = True
        '
        'opzDDTVendita
        '
        Me.opzDDTVendita.AutoSize = True
        Me.opzDDTVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDDTVendita.Location = New System.Drawing.Point(6, 63)
        Me.opzDDTVendita.Name = "opzDDTVendita"
        Me.opzDDTVendita.Size = New System.Drawing.Size(151, 17)
        Me.opzDDTVendita.TabIndex = 28
        Me.opzDDTVendita.Text = "Documento di Trasporto"
        Me.opzDDTVendita.UseVisualStyleBackColor = True
        '
        'opzRegFattCarico
        '
        Me.opzRegFattCarico.AutoSize = True
        Me.opzRegFattCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRegFattCarico.Location = New System.Drawing.Point(6, 107)
        Me.opzRegFattCarico.Name = "opzRegFattCarico"
        Me.opzRegFattCarico.Size = New System.Drawing.Size(146, 17)
        Me.opzRegFattCarico.TabIndex = 38
        Me.opzRegFattCarico.Text = "Reg.  Carico Magazzino"
        Me.opzRegFattCarico.UseVisualStyleBackColor = True
        '
        'opzNotaAccredito
        '
        Me.opzNotaAccredito.AutoSize = True
        Me.opzNotaAccredito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNotaAccredito.Location = New System.Drawing.Point(6, 217)
        Me.opzNotaAccredito.Name = "opzNotaAccredito"
        Me.opzNotaAccredito.Size = New System.Drawing.Size(115, 17)
        Me.opzNotaAccredito.TabIndex = 29
        Me.opzNotaAccredito.Text = "Nota di Accredito"
        Me.opzNotaAccredito.UseVisualStyleBackColor = True
        '
        'LinkDisattivaTutto
        '
        Me.LinkDisattivaTutto.AutoSize = True
        Me.LinkDisattivaTutto.Location = New System.Drawing.Point(125, 106)
        Me.LinkDisattivaTutto.Name = "LinkDisattivaTutto"
        Me.LinkDisattivaTutto.Size = New System.Drawing.Size(79, 13)
        Me.LinkDisattivaTutto.TabIndex = 65
        Me.LinkDisattivaTutto.TabStop = True
        Me.LinkDisattivaTutto.Text = "DisattivaTutto"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(329, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 15)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "CONSENTI PRIVILEGI"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.txtIDUtente2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txtDataUltimoAccesso)
        Me.Panel1.Controls.Add(Me.opzSospendiAccount)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.opzAmministratore)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblPassInserita)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtPassword)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtUserName)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(840, 98)
        Me.Panel1.TabIndex = 25
        '
        'txtIDUtente2
        '
        Me.txtIDUtente2.AcceptsReturn = True
        Me.txtIDUtente2.AcceptsTab = True
        Me.txtIDUtente2.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDUtente2.Enabled = False
        Me.txtIDUtente2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDUtente2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDUtente2.Location = New System.Drawing.Point(797, 20)
        Me.txtIDUtente2.Name = "txtIDUtente2"
        Me.txtIDUtente2.ReadOnly = True
        Me.txtIDUtente2.Size = New System.Drawing.Size(37, 21)
        Me.txtIDUtente2.TabIndex = 78
        Me.txtIDUtente2.TabStop = False
        Me.txtIDUtente2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(806, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 79
        Me.Label3.Text = "ID"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(405, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(111, 13)
        Me.Label18.TabIndex = 83
        Me.Label18.Text = "Data Ultimo Accesso"
        '
        'txtDataUltimoAccesso
        '
        Me.txtDataUltimoAccesso.AcceptsReturn = True
        Me.txtDataUltimoAccesso.AcceptsTab = True
        Me.txtDataUltimoAccesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataUltimoAccesso.Location = New System.Drawing.Point(522, 71)
        Me.txtDataUltimoAccesso.Name = "txtDataUltimoAccesso"
        Me.txtDataUltimoAccesso.ReadOnly = True
        Me.txtDataUltimoAccesso.Size = New System.Drawing.Size(224, 21)
        Me.txtDataUltimoAccesso.TabIndex = 82
        '
        'opzSospendiAccount
        '
        Me.opzSospendiAccount.AutoSize = True
        Me.opzSospendiAccount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSospendiAccount.Location = New System.Drawing.Point(180, 78)
        Me.opzSospendiAccount.Name = "opzSospendiAccount"
        Me.opzSospendiAccount.Size = New System.Drawing.Size(119, 17)
        Me.opzSospendiAccount.TabIndex = 28
        Me.opzSospendiAccount.Text = "Sospendi Account"
        Me.opzSospendiAccount.UseVisualStyleBackColor = True
        Me.opzSospendiAccount.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label8.Location = New System.Drawing.Point(326, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 15)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "DATI LOGIN"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opzAmministratore
        '
        Me.opzAmministratore.AutoSize = True
        Me.opzAmministratore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAmministratore.Location = New System.Drawing.Point(9, 78)
        Me.opzAmministratore.Name = "opzAmministratore"
        Me.opzAmministratore.Size = New System.Drawing.Size(149, 17)
        Me.opzAmministratore.TabIndex = 22
        Me.opzAmministratore.Text = "Account Amministratore"
        Me.opzAmministratore.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(591, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Password inserita"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPassInserita
        '
        Me.lblPassInserita.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPassInserita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPassInserita.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassInserita.Location = New System.Drawing.Point(522, 39)
        Me.lblPassInserita.Name = "lblPassInserita"
        Me.lblPassInserita.Size = New System.Drawing.Size(224, 22)
        Me.lblPassInserita.TabIndex = 10
        Me.lblPassInserita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(360, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Password"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPassword
        '
        Me.txtPassword.AcceptsReturn = True
        Me.txtPassword.AcceptsTab = True
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(276, 39)
        Me.txtPassword.MaxLength = 15
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(224, 22)
        Me.txtPassword.TabIndex = 8
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(116, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "User Name "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserName
        '
        Me.txtUserName.AcceptsReturn = True
        Me.txtUserName.AcceptsTab = True
        Me.txtUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(37, 39)
        Me.txtUserName.MaxLength = 15
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(224, 22)
        Me.txtUserName.TabIndex = 6
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabAltreInformazioni
        '
        Me.TabAltreInformazioni.Controls.Add(Me.Label1)
        Me.TabAltreInformazioni.Controls.Add(Me.txtNominativo)
        Me.TabAltreInformazioni.Controls.Add(Me.txtNote)
        Me.TabAltreInformazioni.Location = New System.Drawing.Point(4, 22)
        Me.TabAltreInformazioni.Name = "TabAltreInformazioni"
        Me.TabAltreInformazioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAltreInformazioni.Size = New System.Drawing.Size(849, 456)
        Me.TabAltreInformazioni.TabIndex = 2
        Me.TabAltreInformazioni.Text = "ALTRE INFORMAZIONI"
        Me.TabAltreInformazioni.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nominativo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNominativo
        '
        Me.txtNominativo.AcceptsReturn = True
        Me.txtNominativo.AcceptsTab = True
        Me.txtNominativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNominativo.Location = New System.Drawing.Point(30, 39)
        Me.txtNominativo.MaxLength = 15
        Me.txtNominativo.Name = "txtNominativo"
        Me.txtNominativo.Size = New System.Drawing.Size(694, 22)
        Me.txtNominativo.TabIndex = 0
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(30, 82)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(694, 139)
        Me.txtNote.TabIndex = 1
        '
        'txtPos
        '
        Me.txtPos.Location = New System.Drawing.Point(204, 12)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.Size = New System.Drawing.Size(26, 20)
        Me.txtPos.TabIndex = 74
        Me.txtPos.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(123, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 73
        Me.Button1.Text = "Test Privilegi"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'MnuNomeUtente
        '
        Me.MnuNomeUtente.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuNomeUtente.Checked = True
        Me.MnuNomeUtente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuNomeUtente.Name = "MnuNomeUtente"
        Me.MnuNomeUtente.Size = New System.Drawing.Size(145, 22)
        Me.MnuNomeUtente.Text = "Nome Utente"
        '
        'MnuNominativo
        '
        Me.MnuNominativo.Name = "MnuNominativo"
        Me.MnuNominativo.Size = New System.Drawing.Size(145, 22)
        Me.MnuNominativo.Text = "Nominativo"
        '
        'ContextMenuRicerca
        '
        Me.ContextMenuRicerca.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuRicerca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNomeUtente, Me.MnuNominativo})
        Me.ContextMenuRicerca.Name = "ContextMenuVisColonne"
        Me.ContextMenuRicerca.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuRicerca.Size = New System.Drawing.Size(146, 48)
        '
        'btnNuovo
        '
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = My.Resources.Resources.w10_new_clienti_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(403, 1)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovo.TabIndex = 461
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(733, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 40)
        Me.btnClose.TabIndex = 463
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(623, 1)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 462
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnInserisci
        '
        Me.btnInserisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInserisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInserisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInserisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisci.ForeColor = System.Drawing.Color.Black
        Me.btnInserisci.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnInserisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInserisci.Location = New System.Drawing.Point(513, 1)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(110, 40)
        Me.btnInserisci.TabIndex = 464
        Me.btnInserisci.Text = "Salva"
        Me.btnInserisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInserisci.UseVisualStyleBackColor = False
        '
        'panPulsanti
        '
        Me.panPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPulsanti.Controls.Add(Me.btnClose)
        Me.panPulsanti.Controls.Add(Me.btnInserisci)
        Me.panPulsanti.Controls.Add(Me.txtPos)
        Me.panPulsanti.Controls.Add(Me.Button1)
        Me.panPulsanti.Controls.Add(Me.btnElimina)
        Me.panPulsanti.Controls.Add(Me.btnNuovo)
        Me.panPulsanti.Location = New System.Drawing.Point(-1, 561)
        Me.panPulsanti.Name = "panPulsanti"
        Me.panPulsanti.Size = New System.Drawing.Size(857, 45)
        Me.panPulsanti.TabIndex = 762
        '
        'Form_Utenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(858, 610)
        Me.Controls.Add(Me.panPulsanti)
        Me.Controls.Add(Me.TabUtenti)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Utenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica Utenti"
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabUtenti.ResumeLayout(False)
        Me.TabPrivilegi.ResumeLayout(False)
        Me.TabPrivilegi.PerformLayout()
        Me.panPrivilegi.ResumeLayout(False)
        Me.GroupPlanning.ResumeLayout(False)
        Me.GroupPlanning.PerformLayout()
        Me.grp_MagAssociato.ResumeLayout(False)
        Me.grp_MagAssociato.PerformLayout()
        Me.GroupImpostazioniVarie.ResumeLayout(False)
        Me.GroupImpostazioniVarie.PerformLayout()
        Me.GroupTabelle.ResumeLayout(False)
        Me.GroupTabelle.PerformLayout()
        Me.GroupContabEPag.ResumeLayout(False)
        Me.GroupContabEPag.PerformLayout()
        Me.GroupMagazzino.ResumeLayout(False)
        Me.GroupMagazzino.PerformLayout()
        Me.GroupAnagrafica.ResumeLayout(False)
        Me.GroupAnagrafica.PerformLayout()
        Me.GroupDocumenti.ResumeLayout(False)
        Me.GroupDocumenti.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabAltreInformazioni.ResumeLayout(False)
        Me.TabAltreInformazioni.PerformLayout()
        Me.ContextMenuRicerca.ResumeLayout(False)
        Me.panPulsanti.ResumeLayout(False)
        Me.panPulsanti.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAmministratore As System.Windows.Forms.TextBox
    Friend WithEvents lblUtente As System.Windows.Forms.Label
    Friend WithEvents TabUtenti As System.Windows.Forms.TabControl
    Friend WithEvents TabPrivilegi As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents opzSospendiAccount As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents opzAmministratore As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblPassInserita As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents cmbNominativo As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtDataUltimoAccesso As System.Windows.Forms.TextBox
    Friend WithEvents LinkSelezionaTutto As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDisattivaTutto As System.Windows.Forms.LinkLabel
    Friend WithEvents panPrivilegi As System.Windows.Forms.Panel
    Friend WithEvents GroupImpostazioniVarie As System.Windows.Forms.GroupBox
    Friend WithEvents opzMemo As System.Windows.Forms.CheckBox
    Friend WithEvents opzInvioEmail As System.Windows.Forms.CheckBox
    Friend WithEvents opzImpostazioni As System.Windows.Forms.CheckBox
    Friend WithEvents opzModificaPrezzi As System.Windows.Forms.CheckBox
    Friend WithEvents opzElencoProvvigioni As System.Windows.Forms.CheckBox
    Friend WithEvents GroupTabelle As System.Windows.Forms.GroupBox
    Friend WithEvents opzTabDescrListini As System.Windows.Forms.CheckBox
    Friend WithEvents opzTabMagazzini As System.Windows.Forms.CheckBox
    Friend WithEvents opzTabTipologiaConti As System.Windows.Forms.CheckBox
    Friend WithEvents opzTabElencoBanche As System.Windows.Forms.CheckBox
    Friend WithEvents opzTabModPagamenti As System.Windows.Forms.CheckBox
    Friend WithEvents opzTabAliqIva As System.Windows.Forms.CheckBox
    Friend WithEvents GroupContabEPag As System.Windows.Forms.GroupBox
    Friend WithEvents opzGestPagamFornitori As System.Windows.Forms.CheckBox
    Friend WithEvents opzGestPagClienti As System.Windows.Forms.CheckBox
    Friend WithEvents opzPrimaNotaIva As System.Windows.Forms.CheckBox
    Friend WithEvents opzPrimaNotaContabile As System.Windows.Forms.CheckBox
    Friend WithEvents opzScadenzarioIVA As System.Windows.Forms.CheckBox
    Friend WithEvents GroupMagazzino As System.Windows.Forms.GroupBox
    Friend WithEvents opzScarico As System.Windows.Forms.CheckBox
    Friend WithEvents opzCarico As System.Windows.Forms.CheckBox
    Friend WithEvents opzSpostaMerci As System.Windows.Forms.CheckBox
    Friend WithEvents opzMovimenti As System.Windows.Forms.CheckBox
    Friend WithEvents opzInventario As System.Windows.Forms.CheckBox
    Friend WithEvents GroupAnagrafica As System.Windows.Forms.GroupBox
    Friend WithEvents opzClienti As System.Windows.Forms.CheckBox
    Friend WithEvents opzFornitori As System.Windows.Forms.CheckBox
    Friend WithEvents opzArticoli As System.Windows.Forms.CheckBox
    Friend WithEvents opzUtenti As System.Windows.Forms.CheckBox
    Friend WithEvents opzAgenti As System.Windows.Forms.CheckBox
    Friend WithEvents GroupDocumenti As System.Windows.Forms.GroupBox
    Friend WithEvents opzOrdiniAcquisto As System.Windows.Forms.CheckBox
    Friend WithEvents opzRegFattFOrnitore As System.Windows.Forms.CheckBox
    Friend WithEvents opzDDtDaFornitore As System.Windows.Forms.CheckBox
    Friend WithEvents opzFattVendita As System.Windows.Forms.CheckBox
    Friend WithEvents opzOrdiniVendita As System.Windows.Forms.CheckBox
    Friend WithEvents opzPrevVendita As System.Windows.Forms.CheckBox
    Friend WithEvents opzVenditaBanco As System.Windows.Forms.CheckBox
    Friend WithEvents opzDDTVendita As System.Windows.Forms.CheckBox
    Friend WithEvents opzRegFattCarico As System.Windows.Forms.CheckBox
    Friend WithEvents opzNotaAccredito As System.Windows.Forms.CheckBox
    Friend WithEvents lblRicercaPer As System.Windows.Forms.Label
    Friend WithEvents PanRicerca As System.Windows.Forms.Panel
    Friend WithEvents cmbUsername As System.Windows.Forms.ComboBox
    Friend WithEvents txtRicerca As System.Windows.Forms.TextBox
    Friend WithEvents lblRicerca As System.Windows.Forms.Label
    Friend WithEvents txtIDUtente2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPos As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabAltreInformazioni As System.Windows.Forms.TabPage
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents MnuNomeUtente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuNominativo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRicerca As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNominativo As System.Windows.Forms.TextBox
    Friend WithEvents opzRicFiscale As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDMagazzinoAssoc As System.Windows.Forms.TextBox
    Friend WithEvents txtMagazzino As System.Windows.Forms.TextBox
    Friend WithEvents lnkAnnullaMag As System.Windows.Forms.LinkLabel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grp_MagAssociato As System.Windows.Forms.GroupBox
    Friend WithEvents GroupPlanning As GroupBox
    Friend WithEvents opzGestPlanning As CheckBox
    Friend WithEvents btnSelUtente As Button
    Friend WithEvents btnNuovo As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnElimina As Button
    Friend WithEvents btnInserisci As Button
    Friend WithEvents panPulsanti As Panel
    Friend WithEvents btnSelezionaMag As Button
    Friend WithEvents btnRicerca As Button
End Class
