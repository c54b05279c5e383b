Partial Class Form_ElencoAnagrafica
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ElencoAnagrafica))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblNContattiDisabilitati = New System.Windows.Forms.Label()
        Me.chkNominativiConTesseraPunti = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lnkAssociaListino = New System.Windows.Forms.LinkLabel()
        Me.lnkAggiornaGarsavia = New System.Windows.Forms.LinkLabel()
        Me.CheckMostraContattiDisabilitati = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.opzCheContieneIndirizzo = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaIndirizzo = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCercaPerTelefonoCellFax = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCErcaPerINdirizzo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCercaXProvincia = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lnkDimCarattere = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbCategCliente = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCercaPerComune = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbTipoContatto = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCodArt = New System.Windows.Forms.Label()
        Me.txtCercaXPIva = New System.Windows.Forms.TextBox()
        Me.txtCercaCodCliente = New System.Windows.Forms.TextBox()
        Me.txtCercaXRagSociale = New System.Windows.Forms.TextBox()
        Me.ContextMenuRicerca = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFornitore = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAgente = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgElencoNominativi = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.DTDettPagamentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.PanelEsporta = New System.Windows.Forms.Panel()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.opzEsportaSelezionati = New System.Windows.Forms.RadioButton()
        Me.opzExportaFiltrati = New System.Windows.Forms.RadioButton()
        Me.btnInviaEmail = New System.Windows.Forms.Button()
        Me.btnCopiaInArchivi = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.btnArticoliAssociati = New System.Windows.Forms.Button()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnNewCliente = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ANAGRAFICABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltimoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoContatto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologia_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAzienda_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DescrizioneNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_RagSociale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Cognome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataDiNascita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Piva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodiceFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Indirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Cap = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Città = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Provincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Nazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Telefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Cellulare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Fax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PEC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SitoWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Banca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IBAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Garsavia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PasswordWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_AgenteAssociato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ContextMenuRicerca.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgElencoNominativi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPulsanti.SuspendLayout()
        Me.PanelEsporta.SuspendLayout()
        CType(Me.ANAGRAFICABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblNContattiDisabilitati)
        Me.Panel1.Controls.Add(Me.chkNominativiConTesseraPunti)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.CheckMostraContattiDisabilitati)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtCercaPerTelefonoCellFax)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtCErcaPerINdirizzo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtCercaXProvincia)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lnkDimCarattere)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbCategCliente)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtCercaPerComune)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.cmbTipoContatto)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblCodArt)
        Me.Panel1.Controls.Add(Me.txtCercaXPIva)
        Me.Panel1.Controls.Add(Me.txtCercaCodCliente)
        Me.Panel1.Controls.Add(Me.txtCercaXRagSociale)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(241, 618)
        Me.Panel1.TabIndex = 3
        '
        'lblNContattiDisabilitati
        '
        Me.lblNContattiDisabilitati.AutoSize = True
        Me.lblNContattiDisabilitati.BackColor = System.Drawing.Color.Transparent
        Me.lblNContattiDisabilitati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNContattiDisabilitati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNContattiDisabilitati.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNContattiDisabilitati.Location = New System.Drawing.Point(168, 434)
        Me.lblNContattiDisabilitati.Name = "lblNContattiDisabilitati"
        Me.lblNContattiDisabilitati.Size = New System.Drawing.Size(19, 13)
        Me.lblNContattiDisabilitati.TabIndex = 749
        Me.lblNContattiDisabilitati.Text = "(0)"
        Me.lblNContattiDisabilitati.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkNominativiConTesseraPunti
        '
        Me.chkNominativiConTesseraPunti.AutoSize = True
        Me.chkNominativiConTesseraPunti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkNominativiConTesseraPunti.Location = New System.Drawing.Point(4, 572)
        Me.chkNominativiConTesseraPunti.Name = "chkNominativiConTesseraPunti"
        Me.chkNominativiConTesseraPunti.Size = New System.Drawing.Size(172, 17)
        Me.chkNominativiConTesseraPunti.TabIndex = 748
        Me.chkNominativiConTesseraPunti.Text = "Nominativi con Tessera Punti"
        Me.chkNominativiConTesseraPunti.UseVisualStyleBackColor = True
        Me.chkNominativiConTesseraPunti.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.lnkAssociaListino)
        Me.GroupBox1.Controls.Add(Me.lnkAggiornaGarsavia)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 473)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 93)
        Me.GroupBox1.TabIndex = 747
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Utilità"
        '
        'lnkAssociaListino
        '
        Me.lnkAssociaListino.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAssociaListino.AutoSize = True
        Me.lnkAssociaListino.BackColor = System.Drawing.Color.Transparent
        Me.lnkAssociaListino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAssociaListino.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAssociaListino.LinkColor = System.Drawing.Color.Navy
        Me.lnkAssociaListino.Location = New System.Drawing.Point(6, 55)
        Me.lnkAssociaListino.Name = "lnkAssociaListino"
        Me.lnkAssociaListino.Size = New System.Drawing.Size(93, 17)
        Me.lnkAssociaListino.TabIndex = 737
        Me.lnkAssociaListino.TabStop = True
        Me.lnkAssociaListino.Text = "Associa Listino"
        '
        'lnkAggiornaGarsavia
        '
        Me.lnkAggiornaGarsavia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkAggiornaGarsavia.AutoSize = True
        Me.lnkAggiornaGarsavia.BackColor = System.Drawing.Color.Transparent
        Me.lnkAggiornaGarsavia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAggiornaGarsavia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAggiornaGarsavia.LinkColor = System.Drawing.Color.Navy
        Me.lnkAggiornaGarsavia.Location = New System.Drawing.Point(6, 26)
        Me.lnkAggiornaGarsavia.Name = "lnkAggiornaGarsavia"
        Me.lnkAggiornaGarsavia.Size = New System.Drawing.Size(91, 17)
        Me.lnkAggiornaGarsavia.TabIndex = 736
        Me.lnkAggiornaGarsavia.TabStop = True
        Me.lnkAggiornaGarsavia.Text = "Aggiorna Garsavia"
        '
        'CheckMostraContattiDisabilitati
        '
        Me.CheckMostraContattiDisabilitati.AutoSize = True
        Me.CheckMostraContattiDisabilitati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckMostraContattiDisabilitati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.CheckMostraContattiDisabilitati.Location = New System.Drawing.Point(4, 433)
        Me.CheckMostraContattiDisabilitati.Name = "CheckMostraContattiDisabilitati"
        Me.CheckMostraContattiDisabilitati.Size = New System.Drawing.Size(165, 17)
        Me.CheckMostraContattiDisabilitati.TabIndex = 745
        Me.CheckMostraContattiDisabilitati.Text = "Mostra Contatti Disabilitati"
        Me.CheckMostraContattiDisabilitati.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opzCheContieneDescr)
        Me.Panel5.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel5.Location = New System.Drawing.Point(4, 48)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(229, 22)
        Me.Panel5.TabIndex = 744
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(118, 3)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContieneDescr.TabIndex = 666
        Me.opzCheContieneDescr.Text = "che contiene..."
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(15, 3)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 665
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per..."
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.opzCheContieneIndirizzo)
        Me.Panel4.Controls.Add(Me.opzCheIniziaIndirizzo)
        Me.Panel4.Location = New System.Drawing.Point(4, 227)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(226, 22)
        Me.Panel4.TabIndex = 743
        '
        'opzCheContieneIndirizzo
        '
        Me.opzCheContieneIndirizzo.AutoSize = True
        Me.opzCheContieneIndirizzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneIndirizzo.Location = New System.Drawing.Point(118, 3)
        Me.opzCheContieneIndirizzo.Name = "opzCheContieneIndirizzo"
        Me.opzCheContieneIndirizzo.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContieneIndirizzo.TabIndex = 740
        Me.opzCheContieneIndirizzo.Text = "che contiene..."
        Me.opzCheContieneIndirizzo.UseVisualStyleBackColor = True
        '
        'opzCheIniziaIndirizzo
        '
        Me.opzCheIniziaIndirizzo.AutoSize = True
        Me.opzCheIniziaIndirizzo.Checked = True
        Me.opzCheIniziaIndirizzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaIndirizzo.Location = New System.Drawing.Point(15, 3)
        Me.opzCheIniziaIndirizzo.Name = "opzCheIniziaIndirizzo"
        Me.opzCheIniziaIndirizzo.Size = New System.Drawing.Size(102, 17)
        Me.opzCheIniziaIndirizzo.TabIndex = 739
        Me.opzCheIniziaIndirizzo.TabStop = True
        Me.opzCheIniziaIndirizzo.Text = "che inizia per..."
        Me.opzCheIniziaIndirizzo.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(4, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 13)
        Me.Label10.TabIndex = 742
        Me.Label10.Text = "Telefono / Cellulare / Fax"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaPerTelefonoCellFax
        '
        Me.txtCercaPerTelefonoCellFax.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaPerTelefonoCellFax.Location = New System.Drawing.Point(3, 281)
        Me.txtCercaPerTelefonoCellFax.Name = "txtCercaPerTelefonoCellFax"
        Me.txtCercaPerTelefonoCellFax.Size = New System.Drawing.Size(229, 22)
        Me.txtCercaPerTelefonoCellFax.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(4, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 738
        Me.Label9.Text = "Indirizzo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCErcaPerINdirizzo
        '
        Me.txtCErcaPerINdirizzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCErcaPerINdirizzo.Location = New System.Drawing.Point(3, 204)
        Me.txtCErcaPerINdirizzo.Name = "txtCErcaPerINdirizzo"
        Me.txtCErcaPerINdirizzo.Size = New System.Drawing.Size(228, 22)
        Me.txtCErcaPerINdirizzo.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(154, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 736
        Me.Label8.Text = "Provincia"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaXProvincia
        '
        Me.txtCercaXProvincia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXProvincia.Location = New System.Drawing.Point(157, 152)
        Me.txtCercaXProvincia.Name = "txtCercaXProvincia"
        Me.txtCercaXProvincia.Size = New System.Drawing.Size(75, 22)
        Me.txtCercaXProvincia.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Salmon
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel2.Location = New System.Drawing.Point(4, 452)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 10)
        Me.Panel2.TabIndex = 733
        '
        'lnkDimCarattere
        '
        Me.lnkDimCarattere.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDimCarattere.AutoSize = True
        Me.lnkDimCarattere.BackColor = System.Drawing.SystemColors.Info
        Me.lnkDimCarattere.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkDimCarattere.LinkColor = System.Drawing.Color.Navy
        Me.lnkDimCarattere.Location = New System.Drawing.Point(138, 597)
        Me.lnkDimCarattere.Name = "lnkDimCarattere"
        Me.lnkDimCarattere.Size = New System.Drawing.Size(92, 13)
        Me.lnkDimCarattere.TabIndex = 732
        Me.lnkDimCarattere.TabStop = True
        Me.lnkDimCarattere.Text = "Impost. Caratteri"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkLabel1.Location = New System.Drawing.Point(183, 378)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabel1.TabIndex = 669
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Annulla"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(4, 376)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 668
        Me.Label4.Text = "Categ. Cli. / For."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCategCliente
        '
        Me.cmbCategCliente.BackColor = System.Drawing.Color.Yellow
        Me.cmbCategCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategCliente.FormattingEnabled = True
        Me.cmbCategCliente.Location = New System.Drawing.Point(4, 392)
        Me.cmbCategCliente.Name = "cmbCategCliente"
        Me.cmbCategCliente.Size = New System.Drawing.Size(229, 21)
        Me.cmbCategCliente.TabIndex = 9
        Me.cmbCategCliente.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(4, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 664
        Me.Label2.Text = "Città"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaPerComune
        '
        Me.txtCercaPerComune.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaPerComune.Location = New System.Drawing.Point(3, 152)
        Me.txtCercaPerComune.Name = "txtCercaPerComune"
        Me.txtCercaPerComune.Size = New System.Drawing.Size(147, 22)
        Me.txtCercaPerComune.TabIndex = 4
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(4, 317)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(91, 13)
        Me.Label46.TabIndex = 662
        Me.Label46.Text = "Tipo di Contatto"
        '
        'cmbTipoContatto
        '
        Me.cmbTipoContatto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipoContatto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoContatto.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoContatto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoContatto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoContatto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoContatto.FormattingEnabled = True
        Me.cmbTipoContatto.Items.AddRange(New Object() {"Tutti", "Cliente", "Fornitore", "Agente", "Vettore"})
        Me.cmbTipoContatto.Location = New System.Drawing.Point(4, 332)
        Me.cmbTipoContatto.Name = "cmbTipoContatto"
        Me.cmbTipoContatto.Size = New System.Drawing.Size(228, 21)
        Me.cmbTipoContatto.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(96, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Partita Iva / Cod. Fiscale"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(4, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Codice"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCodArt
        '
        Me.lblCodArt.AutoSize = True
        Me.lblCodArt.BackColor = System.Drawing.Color.Transparent
        Me.lblCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCodArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodArt.Location = New System.Drawing.Point(4, 6)
        Me.lblCodArt.Name = "lblCodArt"
        Me.lblCodArt.Size = New System.Drawing.Size(135, 13)
        Me.lblCodArt.TabIndex = 63
        Me.lblCodArt.Text = "Rag. Sociale/Nominativo "
        Me.lblCodArt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaXPIva
        '
        Me.txtCercaXPIva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXPIva.Location = New System.Drawing.Point(94, 100)
        Me.txtCercaXPIva.Name = "txtCercaXPIva"
        Me.txtCercaXPIva.Size = New System.Drawing.Size(138, 22)
        Me.txtCercaXPIva.TabIndex = 3
        '
        'txtCercaCodCliente
        '
        Me.txtCercaCodCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaCodCliente.Location = New System.Drawing.Point(3, 100)
        Me.txtCercaCodCliente.Name = "txtCercaCodCliente"
        Me.txtCercaCodCliente.Size = New System.Drawing.Size(83, 22)
        Me.txtCercaCodCliente.TabIndex = 2
        '
        'txtCercaXRagSociale
        '
        Me.txtCercaXRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXRagSociale.Location = New System.Drawing.Point(3, 24)
        Me.txtCercaXRagSociale.Name = "txtCercaXRagSociale"
        Me.txtCercaXRagSociale.Size = New System.Drawing.Size(229, 22)
        Me.txtCercaXRagSociale.TabIndex = 1
        '
        'ContextMenuRicerca
        '
        Me.ContextMenuRicerca.BackColor = System.Drawing.SystemColors.Info
        Me.ContextMenuRicerca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCliente, Me.MnuFornitore, Me.MnuAgente})
        Me.ContextMenuRicerca.Name = "ContextMenuVisColonne"
        Me.ContextMenuRicerca.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuRicerca.Size = New System.Drawing.Size(123, 70)
        '
        'MnuCliente
        '
        Me.MnuCliente.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MnuCliente.Name = "MnuCliente"
        Me.MnuCliente.Size = New System.Drawing.Size(122, 22)
        Me.MnuCliente.Text = "Cliente"
        '
        'MnuFornitore
        '
        Me.MnuFornitore.Name = "MnuFornitore"
        Me.MnuFornitore.Size = New System.Drawing.Size(122, 22)
        Me.MnuFornitore.Text = "Fornitore"
        '
        'MnuAgente
        '
        Me.MnuAgente.Name = "MnuAgente"
        Me.MnuAgente.Size = New System.Drawing.Size(122, 22)
        Me.MnuAgente.Text = "Agente"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.dgElencoNominativi)
        Me.Panel3.Location = New System.Drawing.Point(251, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(948, 618)
        Me.Panel3.TabIndex = 505
        '
        'dgElencoNominativi
        '
        Me.dgElencoNominativi.AllowUserToAddRows = False
        Me.dgElencoNominativi.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgElencoNominativi.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElencoNominativi.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoNominativi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgElencoNominativi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UltimoDoc, Me.IDAnagrafica_, Me.col_Codice, Me.col_TipoContatto, Me.IDTipologia_, Me.IDAzienda_, Me.col_DescrizioneNominativo, Me.col_RagSociale, Me.col_Cognome, Me.col_Nome, Me.col_DataDiNascita, Me.col_Piva, Me.col_CodiceFiscale, Me.col_Indirizzo, Me.col_Cap, Me.col_Città, Me.col_Provincia, Me.col_Nazione, Me.col_Telefono, Me.col_Cellulare, Me.col_Fax, Me.col_Email, Me.PEC, Me.col_SitoWeb, Me.col_Banca, Me.col_IBAN, Me.col_Garsavia, Me.col_Sconto, Me.col_PasswordWeb, Me.Col_AgenteAssociato})
        Me.dgElencoNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoNominativi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoNominativi.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgElencoNominativi.Location = New System.Drawing.Point(0, 0)
        Me.dgElencoNominativi.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dgElencoNominativi.Name = "dgElencoNominativi"
        Me.dgElencoNominativi.ReadOnly = True
        Me.dgElencoNominativi.RowHeadersVisible = False
        Me.dgElencoNominativi.RowHeadersWidth = 4
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoNominativi.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoNominativi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoNominativi.Size = New System.Drawing.Size(948, 618)
        Me.dgElencoNominativi.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(610, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(219, 20)
        Me.TextBox1.TabIndex = 663
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DTDettPagamentiBindingSource
        '
        Me.DTDettPagamentiBindingSource.DataMember = "DTDettPagamenti"
        Me.DTDettPagamentiBindingSource.DataSource = Me.DataSet1
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPulsanti.Controls.Add(Me.PanelEsporta)
        Me.PanPulsanti.Controls.Add(Me.btnInviaEmail)
        Me.PanPulsanti.Controls.Add(Me.btnCopiaInArchivi)
        Me.PanPulsanti.Controls.Add(Me.OK_Button)
        Me.PanPulsanti.Controls.Add(Me.btnArticoliAssociati)
        Me.PanPulsanti.Controls.Add(Me.btnAnteprimaStampa)
        Me.PanPulsanti.Controls.Add(Me.Cancel_Button)
        Me.PanPulsanti.Controls.Add(Me.btnElimina)
        Me.PanPulsanti.Controls.Add(Me.btnNewCliente)
        Me.PanPulsanti.Location = New System.Drawing.Point(4, 627)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(1197, 55)
        Me.PanPulsanti.TabIndex = 509
        '
        'PanelEsporta
        '
        Me.PanelEsporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEsporta.BackColor = System.Drawing.SystemColors.Info
        Me.PanelEsporta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelEsporta.Controls.Add(Me.btnExport)
        Me.PanelEsporta.Controls.Add(Me.opzEsportaSelezionati)
        Me.PanelEsporta.Controls.Add(Me.opzExportaFiltrati)
        Me.PanelEsporta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanelEsporta.Location = New System.Drawing.Point(124, 1)
        Me.PanelEsporta.Name = "PanelEsporta"
        Me.PanelEsporta.Size = New System.Drawing.Size(289, 48)
        Me.PanelEsporta.TabIndex = 758
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.BackColor = System.Drawing.Color.GhostWhite
        Me.btnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.ForeColor = System.Drawing.Color.Black
        Me.btnExport.Image = My.Resources.Resources.w10_excel_32px
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(5, 3)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(110, 40)
        Me.btnExport.TabIndex = 758
        Me.btnExport.TabStop = False
        Me.btnExport.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con Excel"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'opzEsportaSelezionati
        '
        Me.opzEsportaSelezionati.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.opzEsportaSelezionati.AutoSize = True
        Me.opzEsportaSelezionati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEsportaSelezionati.Location = New System.Drawing.Point(121, 24)
        Me.opzEsportaSelezionati.Name = "opzEsportaSelezionati"
        Me.opzEsportaSelezionati.Size = New System.Drawing.Size(161, 17)
        Me.opzEsportaSelezionati.TabIndex = 502
        Me.opzEsportaSelezionati.Text = "Esporta Record selezionati"
        Me.opzEsportaSelezionati.UseVisualStyleBackColor = True
        '
        'opzExportaFiltrati
        '
        Me.opzExportaFiltrati.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.opzExportaFiltrati.AutoSize = True
        Me.opzExportaFiltrati.Checked = True
        Me.opzExportaFiltrati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzExportaFiltrati.Location = New System.Drawing.Point(121, 4)
        Me.opzExportaFiltrati.Name = "opzExportaFiltrati"
        Me.opzExportaFiltrati.Size = New System.Drawing.Size(134, 17)
        Me.opzExportaFiltrati.TabIndex = 501
        Me.opzExportaFiltrati.TabStop = True
        Me.opzExportaFiltrati.Text = "Esporta record filtrati"
        Me.opzExportaFiltrati.UseVisualStyleBackColor = True
        '
        'btnInviaEmail
        '
        Me.btnInviaEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaEmail.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInviaEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInviaEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInviaEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInviaEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInviaEmail.ForeColor = System.Drawing.Color.Black
        Me.btnInviaEmail.Image = My.Resources.Resources.w10_send_email_32px
        Me.btnInviaEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInviaEmail.Location = New System.Drawing.Point(859, 5)
        Me.btnInviaEmail.Name = "btnInviaEmail"
        Me.btnInviaEmail.Size = New System.Drawing.Size(110, 40)
        Me.btnInviaEmail.TabIndex = 757
        Me.btnInviaEmail.TabStop = False
        Me.btnInviaEmail.Text = "Invia E-mail"
        Me.btnInviaEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInviaEmail.UseVisualStyleBackColor = False
        '
        'btnCopiaInArchivi
        '
        Me.btnCopiaInArchivi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopiaInArchivi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCopiaInArchivi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCopiaInArchivi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopiaInArchivi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopiaInArchivi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopiaInArchivi.ForeColor = System.Drawing.Color.Black
        Me.btnCopiaInArchivi.Image = My.Resources.Resources.w10_database_daily_export_32px
        Me.btnCopiaInArchivi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopiaInArchivi.Location = New System.Drawing.Point(969, 5)
        Me.btnCopiaInArchivi.Name = "btnCopiaInArchivi"
        Me.btnCopiaInArchivi.Size = New System.Drawing.Size(110, 40)
        Me.btnCopiaInArchivi.TabIndex = 756
        Me.btnCopiaInArchivi.TabStop = False
        Me.btnCopiaInArchivi.Text = "Copia in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Archivi"
        Me.btnCopiaInArchivi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopiaInArchivi.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.ForeColor = System.Drawing.Color.Black
        Me.OK_Button.Image = My.Resources.Resources.w10_checkmark_32px
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(419, 5)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(110, 40)
        Me.OK_Button.TabIndex = 755
        Me.OK_Button.Text = "Seleziona"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'btnArticoliAssociati
        '
        Me.btnArticoliAssociati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnArticoliAssociati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnArticoliAssociati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnArticoliAssociati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnArticoliAssociati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnArticoliAssociati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArticoliAssociati.ForeColor = System.Drawing.Color.Black
        Me.btnArticoliAssociati.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnArticoliAssociati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnArticoliAssociati.Location = New System.Drawing.Point(749, 5)
        Me.btnArticoliAssociati.Name = "btnArticoliAssociati"
        Me.btnArticoliAssociati.Size = New System.Drawing.Size(110, 40)
        Me.btnArticoliAssociati.TabIndex = 754
        Me.btnArticoliAssociati.TabStop = False
        Me.btnArticoliAssociati.Text = "Articoli" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "associati"
        Me.btnArticoliAssociati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnArticoliAssociati.UseVisualStyleBackColor = False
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
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(639, 5)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprimaStampa.TabIndex = 753
        Me.btnAnteprimaStampa.TabStop = False
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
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
        Me.Cancel_Button.Location = New System.Drawing.Point(1079, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 752
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(529, 5)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 1
        Me.btnElimina.TabStop = False
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'btnNewCliente
        '
        Me.btnNewCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewCliente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNewCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNewCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNewCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewCliente.ForeColor = System.Drawing.Color.Black
        Me.btnNewCliente.Image = My.Resources.Resources.w10_new_clienti_32px
        Me.btnNewCliente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewCliente.Location = New System.Drawing.Point(8, 5)
        Me.btnNewCliente.Name = "btnNewCliente"
        Me.btnNewCliente.Size = New System.Drawing.Size(110, 40)
        Me.btnNewCliente.TabIndex = 751
        Me.btnNewCliente.TabStop = False
        Me.btnNewCliente.Text = "Nuovo"
        Me.btnNewCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNewCliente.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDAnagrafica"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Firebrick
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Codice"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codice"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TipoContatto"
        Me.DataGridViewTextBoxColumn10.HeaderText = "TipoContatto"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDTipologia"
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDTipologia"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "IDAzienda"
        Me.DataGridViewTextBoxColumn12.HeaderText = "IDAzienda"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "DescrizioneNominativo"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Rag. Sociale / Nominativo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 250
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "RagSociale"
        Me.DataGridViewTextBoxColumn14.HeaderText = "RagSociale"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 250
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Cognome"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Cognome"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Nome"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Nome"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "DataDiNascita"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Di Nascita"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Piva"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn18.HeaderText = "Partita Iva"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 120
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "CodiceFiscale"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Codice Fiscale"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Indirizzo"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Indirizzo"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 150
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Cap"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cap"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Città"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Comune"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Provincia"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Provincia"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Nazione"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Nazione"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Telefono"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Telefono"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Cellulare"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Cellulare"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Fax"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Email"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Email"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "PEC"
        Me.DataGridViewTextBoxColumn29.HeaderText = "PEC"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "SitoWeb"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Sito Web"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Banca"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Banca"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "IBAN"
        Me.DataGridViewTextBoxColumn32.HeaderText = "IBAN"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Garsavia"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Garsavia"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Sconto"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Sconto Tot. sui Doc."
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "PasswordWeb"
        Me.DataGridViewTextBoxColumn35.HeaderText = "PasswordWeb"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "AgenteAssociato"
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.DarkGreen
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn36.HeaderText = "Agente Associato"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 250
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "AgenteAssociato"
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.DarkGreen
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn37.HeaderText = "Ultimo Contatto"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 250
        '
        'UltimoDoc
        '
        Me.UltimoDoc.DataPropertyName = "DataUltimoDoc"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.NullValue = "Nessun Doc."
        Me.UltimoDoc.DefaultCellStyle = DataGridViewCellStyle9
        Me.UltimoDoc.HeaderText = "Ultimo Doc. il"
        Me.UltimoDoc.Name = "UltimoDoc"
        Me.UltimoDoc.ReadOnly = True
        '
        'IDAnagrafica_
        '
        Me.IDAnagrafica_.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica_.HeaderText = "IDAnagr."
        Me.IDAnagrafica_.Name = "IDAnagrafica_"
        Me.IDAnagrafica_.ReadOnly = True
        Me.IDAnagrafica_.Width = 60
        '
        'col_Codice
        '
        Me.col_Codice.DataPropertyName = "Codice"
        Me.col_Codice.HeaderText = "Codice"
        Me.col_Codice.Name = "col_Codice"
        Me.col_Codice.ReadOnly = True
        '
        'col_TipoContatto
        '
        Me.col_TipoContatto.DataPropertyName = "TipoContatto"
        Me.col_TipoContatto.HeaderText = "TipoContatto"
        Me.col_TipoContatto.Name = "col_TipoContatto"
        Me.col_TipoContatto.ReadOnly = True
        Me.col_TipoContatto.Visible = False
        Me.col_TipoContatto.Width = 80
        '
        'IDTipologia_
        '
        Me.IDTipologia_.DataPropertyName = "IDTipologia"
        Me.IDTipologia_.HeaderText = "IDTipologia"
        Me.IDTipologia_.Name = "IDTipologia_"
        Me.IDTipologia_.ReadOnly = True
        Me.IDTipologia_.Visible = False
        Me.IDTipologia_.Width = 60
        '
        'IDAzienda_
        '
        Me.IDAzienda_.DataPropertyName = "IDAzienda"
        Me.IDAzienda_.HeaderText = "IDAzienda"
        Me.IDAzienda_.Name = "IDAzienda_"
        Me.IDAzienda_.ReadOnly = True
        Me.IDAzienda_.Visible = False
        Me.IDAzienda_.Width = 60
        '
        'col_DescrizioneNominativo
        '
        Me.col_DescrizioneNominativo.DataPropertyName = "DescrizioneNominativo"
        Me.col_DescrizioneNominativo.HeaderText = "Rag. Sociale / Nominativo"
        Me.col_DescrizioneNominativo.Name = "col_DescrizioneNominativo"
        Me.col_DescrizioneNominativo.ReadOnly = True
        Me.col_DescrizioneNominativo.Width = 250
        '
        'col_RagSociale
        '
        Me.col_RagSociale.DataPropertyName = "RagSociale"
        Me.col_RagSociale.HeaderText = "RagSociale"
        Me.col_RagSociale.Name = "col_RagSociale"
        Me.col_RagSociale.ReadOnly = True
        Me.col_RagSociale.Visible = False
        '
        'col_Cognome
        '
        Me.col_Cognome.DataPropertyName = "Cognome"
        Me.col_Cognome.HeaderText = "Cognome"
        Me.col_Cognome.Name = "col_Cognome"
        Me.col_Cognome.ReadOnly = True
        Me.col_Cognome.Visible = False
        '
        'col_Nome
        '
        Me.col_Nome.DataPropertyName = "Nome"
        Me.col_Nome.HeaderText = "Nome"
        Me.col_Nome.Name = "col_Nome"
        Me.col_Nome.ReadOnly = True
        Me.col_Nome.Visible = False
        '
        'col_DataDiNascita
        '
        Me.col_DataDiNascita.DataPropertyName = "DataDiNascita"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.col_DataDiNascita.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_DataDiNascita.HeaderText = "Data Di Nascita"
        Me.col_DataDiNascita.Name = "col_DataDiNascita"
        Me.col_DataDiNascita.ReadOnly = True
        Me.col_DataDiNascita.Visible = False
        '
        'col_Piva
        '
        Me.col_Piva.DataPropertyName = "Piva"
        Me.col_Piva.HeaderText = "Partita Iva"
        Me.col_Piva.Name = "col_Piva"
        Me.col_Piva.ReadOnly = True
        Me.col_Piva.Width = 120
        '
        'col_CodiceFiscale
        '
        Me.col_CodiceFiscale.DataPropertyName = "CodiceFiscale"
        Me.col_CodiceFiscale.HeaderText = "Codice Fiscale"
        Me.col_CodiceFiscale.Name = "col_CodiceFiscale"
        Me.col_CodiceFiscale.ReadOnly = True
        Me.col_CodiceFiscale.Width = 120
        '
        'col_Indirizzo
        '
        Me.col_Indirizzo.DataPropertyName = "Indirizzo"
        Me.col_Indirizzo.HeaderText = "Indirizzo"
        Me.col_Indirizzo.Name = "col_Indirizzo"
        Me.col_Indirizzo.ReadOnly = True
        Me.col_Indirizzo.Width = 150
        '
        'col_Cap
        '
        Me.col_Cap.DataPropertyName = "Cap"
        Me.col_Cap.HeaderText = "Cap"
        Me.col_Cap.Name = "col_Cap"
        Me.col_Cap.ReadOnly = True
        '
        'col_Città
        '
        Me.col_Città.DataPropertyName = "Città"
        Me.col_Città.HeaderText = "Comune"
        Me.col_Città.Name = "col_Città"
        Me.col_Città.ReadOnly = True
        '
        'col_Provincia
        '
        Me.col_Provincia.DataPropertyName = "Provincia"
        Me.col_Provincia.HeaderText = "Provincia"
        Me.col_Provincia.Name = "col_Provincia"
        Me.col_Provincia.ReadOnly = True
        '
        'col_Nazione
        '
        Me.col_Nazione.DataPropertyName = "Nazione"
        Me.col_Nazione.HeaderText = "Nazione"
        Me.col_Nazione.Name = "col_Nazione"
        Me.col_Nazione.ReadOnly = True
        '
        'col_Telefono
        '
        Me.col_Telefono.DataPropertyName = "Telefono"
        Me.col_Telefono.HeaderText = "Telefono"
        Me.col_Telefono.Name = "col_Telefono"
        Me.col_Telefono.ReadOnly = True
        '
        'col_Cellulare
        '
        Me.col_Cellulare.DataPropertyName = "Cellulare"
        Me.col_Cellulare.HeaderText = "Cellulare"
        Me.col_Cellulare.Name = "col_Cellulare"
        Me.col_Cellulare.ReadOnly = True
        '
        'col_Fax
        '
        Me.col_Fax.DataPropertyName = "Fax"
        Me.col_Fax.HeaderText = "Fax"
        Me.col_Fax.Name = "col_Fax"
        Me.col_Fax.ReadOnly = True
        '
        'col_Email
        '
        Me.col_Email.DataPropertyName = "Email"
        Me.col_Email.HeaderText = "Email"
        Me.col_Email.Name = "col_Email"
        Me.col_Email.ReadOnly = True
        '
        'PEC
        '
        Me.PEC.DataPropertyName = "PEC"
        Me.PEC.HeaderText = "PEC"
        Me.PEC.Name = "PEC"
        Me.PEC.ReadOnly = True
        '
        'col_SitoWeb
        '
        Me.col_SitoWeb.DataPropertyName = "SitoWeb"
        Me.col_SitoWeb.HeaderText = "Sito Web"
        Me.col_SitoWeb.Name = "col_SitoWeb"
        Me.col_SitoWeb.ReadOnly = True
        '
        'col_Banca
        '
        Me.col_Banca.DataPropertyName = "Banca"
        Me.col_Banca.HeaderText = "Banca"
        Me.col_Banca.Name = "col_Banca"
        Me.col_Banca.ReadOnly = True
        '
        'col_IBAN
        '
        Me.col_IBAN.DataPropertyName = "IBAN"
        Me.col_IBAN.HeaderText = "IBAN"
        Me.col_IBAN.Name = "col_IBAN"
        Me.col_IBAN.ReadOnly = True
        '
        'col_Garsavia
        '
        Me.col_Garsavia.DataPropertyName = "Garsavia"
        Me.col_Garsavia.HeaderText = "Garsavia"
        Me.col_Garsavia.Name = "col_Garsavia"
        Me.col_Garsavia.ReadOnly = True
        Me.col_Garsavia.Visible = False
        '
        'col_Sconto
        '
        Me.col_Sconto.DataPropertyName = "Sconto"
        Me.col_Sconto.HeaderText = "Sconto Tot. sui Doc."
        Me.col_Sconto.Name = "col_Sconto"
        Me.col_Sconto.ReadOnly = True
        Me.col_Sconto.Visible = False
        '
        'col_PasswordWeb
        '
        Me.col_PasswordWeb.DataPropertyName = "PasswordWeb"
        Me.col_PasswordWeb.HeaderText = "PasswordWeb"
        Me.col_PasswordWeb.Name = "col_PasswordWeb"
        Me.col_PasswordWeb.ReadOnly = True
        Me.col_PasswordWeb.Visible = False
        '
        'Col_AgenteAssociato
        '
        Me.Col_AgenteAssociato.DataPropertyName = "AgenteAssociato"
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Col_AgenteAssociato.DefaultCellStyle = DataGridViewCellStyle11
        Me.Col_AgenteAssociato.HeaderText = "Agente Associato"
        Me.Col_AgenteAssociato.Name = "Col_AgenteAssociato"
        Me.Col_AgenteAssociato.ReadOnly = True
        Me.Col_AgenteAssociato.Width = 250
        '
        'Form_ElencoAnagrafica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1203, 681)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "Form_ElencoAnagrafica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Nominativi"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ContextMenuRicerca.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgElencoNominativi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanelEsporta.ResumeLayout(False)
        Me.PanelEsporta.PerformLayout()
        CType(Me.ANAGRAFICABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
