<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_RicercaNominativi
    Inherits System.Windows.Forms.Form

    'Form l'esecuzione del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_RicercaNominativi))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckMostraContattiDisabilitati = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.opzCheContieneIndirizzo = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaIndirizzo = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCercaPerTelefonoCellFax = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCErcaPerINdirizzo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCercaXProvincia = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCercaPerComune = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbCategCliente = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbTipoContatto = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCodArt = New System.Windows.Forms.Label()
        Me.txtCercaXPIva = New System.Windows.Forms.TextBox()
        Me.txtCercaCodCliente = New System.Windows.Forms.TextBox()
        Me.txtCercaXRagSociale = New System.Windows.Forms.TextBox()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.btnNewCliente = New System.Windows.Forms.Button()
        Me.btnAssociaNominativo = New System.Windows.Forms.Button()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgElencoNominativi = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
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
        Me.ANAGRAFICABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.IDAnagrafica_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContatto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologia_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAzienda_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneNominativo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RagSociale_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cognome_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nome_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDiNascita_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piva_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscale_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Indirizzo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cap_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Città_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Provincia_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nazione_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefono_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cellulare_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fax_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PEC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SitoWeb_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Banca_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IBAN_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Garsavia_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PasswordWeb_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_AgenteAssociato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanPulsanti.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgElencoNominativi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ANAGRAFICABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.CheckMostraContattiDisabilitati)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtCercaPerTelefonoCellFax)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtCErcaPerINdirizzo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtCercaXProvincia)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtCercaPerComune)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbCategCliente)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.cmbTipoContatto)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblCodArt)
        Me.Panel1.Controls.Add(Me.txtCercaXPIva)
        Me.Panel1.Controls.Add(Me.txtCercaCodCliente)
        Me.Panel1.Controls.Add(Me.txtCercaXRagSociale)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(247, 536)
        Me.Panel1.TabIndex = 3
        '
        'CheckMostraContattiDisabilitati
        '
        Me.CheckMostraContattiDisabilitati.AutoSize = True
        Me.CheckMostraContattiDisabilitati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.CheckMostraContattiDisabilitati.Location = New System.Drawing.Point(8, 421)
        Me.CheckMostraContattiDisabilitati.Name = "CheckMostraContattiDisabilitati"
        Me.CheckMostraContattiDisabilitati.Size = New System.Drawing.Size(165, 17)
        Me.CheckMostraContattiDisabilitati.TabIndex = 756
        Me.CheckMostraContattiDisabilitati.Text = "Mostra Contatti Disabilitati"
        Me.CheckMostraContattiDisabilitati.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Salmon
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel2.Location = New System.Drawing.Point(8, 443)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(168, 10)
        Me.Panel2.TabIndex = 755
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.opzCheContieneIndirizzo)
        Me.Panel4.Controls.Add(Me.opzCheIniziaIndirizzo)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel4.Location = New System.Drawing.Point(7, 219)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(229, 22)
        Me.Panel4.TabIndex = 754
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
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opzCheContieneDescr)
        Me.Panel5.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel5.Location = New System.Drawing.Point(7, 49)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(229, 22)
        Me.Panel5.TabIndex = 753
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
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(8, 255)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 13)
        Me.Label10.TabIndex = 752
        Me.Label10.Text = "Telefono / Cellulare / Fax"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaPerTelefonoCellFax
        '
        Me.txtCercaPerTelefonoCellFax.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaPerTelefonoCellFax.Location = New System.Drawing.Point(6, 273)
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
        Me.Label9.Location = New System.Drawing.Point(8, 178)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 748
        Me.Label9.Text = "Indirizzo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCErcaPerINdirizzo
        '
        Me.txtCErcaPerINdirizzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCErcaPerINdirizzo.Location = New System.Drawing.Point(6, 196)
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
        Me.Label8.Location = New System.Drawing.Point(164, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 747
        Me.Label8.Text = "Provincia"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaXProvincia
        '
        Me.txtCercaXProvincia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXProvincia.Location = New System.Drawing.Point(161, 144)
        Me.txtCercaXProvincia.Name = "txtCercaXProvincia"
        Me.txtCercaXProvincia.Size = New System.Drawing.Size(75, 22)
        Me.txtCercaXProvincia.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(8, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 746
        Me.Label2.Text = "Città"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaPerComune
        '
        Me.txtCercaPerComune.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaPerComune.Location = New System.Drawing.Point(6, 144)
        Me.txtCercaPerComune.Name = "txtCercaPerComune"
        Me.txtCercaPerComune.Size = New System.Drawing.Size(147, 22)
        Me.txtCercaPerComune.TabIndex = 4
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkLabel1.Location = New System.Drawing.Point(184, 371)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabel1.TabIndex = 676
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
        Me.Label4.Location = New System.Drawing.Point(8, 369)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 675
        Me.Label4.Text = "Categ. Cli. / For."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCategCliente
        '
        Me.cmbCategCliente.BackColor = System.Drawing.Color.Yellow
        Me.cmbCategCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategCliente.FormattingEnabled = True
        Me.cmbCategCliente.Location = New System.Drawing.Point(6, 385)
        Me.cmbCategCliente.Name = "cmbCategCliente"
        Me.cmbCategCliente.Size = New System.Drawing.Size(228, 21)
        Me.cmbCategCliente.TabIndex = 9
        Me.cmbCategCliente.TabStop = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(8, 313)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(91, 13)
        Me.Label46.TabIndex = 668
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
        Me.cmbTipoContatto.Location = New System.Drawing.Point(6, 330)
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
        Me.Label3.Location = New System.Drawing.Point(103, 78)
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
        Me.Label1.Location = New System.Drawing.Point(8, 78)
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
        Me.lblCodArt.Location = New System.Drawing.Point(8, 9)
        Me.lblCodArt.Name = "lblCodArt"
        Me.lblCodArt.Size = New System.Drawing.Size(135, 13)
        Me.lblCodArt.TabIndex = 63
        Me.lblCodArt.Text = "Rag. Sociale/Nominativo "
        Me.lblCodArt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaXPIva
        '
        Me.txtCercaXPIva.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXPIva.Location = New System.Drawing.Point(100, 96)
        Me.txtCercaXPIva.Name = "txtCercaXPIva"
        Me.txtCercaXPIva.Size = New System.Drawing.Size(138, 22)
        Me.txtCercaXPIva.TabIndex = 3
        '
        'txtCercaCodCliente
        '
        Me.txtCercaCodCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaCodCliente.Location = New System.Drawing.Point(6, 96)
        Me.txtCercaCodCliente.Name = "txtCercaCodCliente"
        Me.txtCercaCodCliente.Size = New System.Drawing.Size(83, 22)
        Me.txtCercaCodCliente.TabIndex = 2
        '
        'txtCercaXRagSociale
        '
        Me.txtCercaXRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXRagSociale.Location = New System.Drawing.Point(6, 27)
        Me.txtCercaXRagSociale.Name = "txtCercaXRagSociale"
        Me.txtCercaXRagSociale.Size = New System.Drawing.Size(232, 22)
        Me.txtCercaXRagSociale.TabIndex = 1
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanPulsanti.Controls.Add(Me.btnNewCliente)
        Me.PanPulsanti.Controls.Add(Me.btnAssociaNominativo)
        Me.PanPulsanti.Controls.Add(Me.btnAnteprimaStampa)
        Me.PanPulsanti.Controls.Add(Me.btnElimina)
        Me.PanPulsanti.Controls.Add(Me.OK_Button)
        Me.PanPulsanti.Controls.Add(Me.Cancel_Button)
        Me.PanPulsanti.Location = New System.Drawing.Point(4, 545)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(985, 50)
        Me.PanPulsanti.TabIndex = 503
        '
        'btnNewCliente
        '
        Me.btnNewCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNewCliente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNewCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNewCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNewCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewCliente.ForeColor = System.Drawing.Color.Black
        Me.btnNewCliente.Image = My.Resources.Resources.w10_new_clienti_32px
        Me.btnNewCliente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewCliente.Location = New System.Drawing.Point(3, 5)
        Me.btnNewCliente.Name = "btnNewCliente"
        Me.btnNewCliente.Size = New System.Drawing.Size(110, 40)
        Me.btnNewCliente.TabIndex = 757
        Me.btnNewCliente.TabStop = False
        Me.btnNewCliente.Text = "Nuovo"
        Me.btnNewCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNewCliente.UseVisualStyleBackColor = False
        '
        'btnAssociaNominativo
        '
        Me.btnAssociaNominativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAssociaNominativo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAssociaNominativo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAssociaNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssociaNominativo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssociaNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssociaNominativo.ForeColor = System.Drawing.Color.Black
        Me.btnAssociaNominativo.Image = My.Resources.Resources.w10_associa_nominativo_32px
        Me.btnAssociaNominativo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssociaNominativo.Location = New System.Drawing.Point(428, 5)
        Me.btnAssociaNominativo.Name = "btnAssociaNominativo"
        Me.btnAssociaNominativo.Size = New System.Drawing.Size(110, 40)
        Me.btnAssociaNominativo.TabIndex = 761
        Me.btnAssociaNominativo.Text = "Associa Nominativo"
        Me.btnAssociaNominativo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAssociaNominativo.UseVisualStyleBackColor = False
        Me.btnAssociaNominativo.Visible = False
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
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(758, 5)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprimaStampa.TabIndex = 760
        Me.btnAnteprimaStampa.TabStop = False
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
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
        Me.btnElimina.Location = New System.Drawing.Point(648, 5)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(110, 40)
        Me.btnElimina.TabIndex = 756
        Me.btnElimina.TabStop = False
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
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
        Me.OK_Button.Location = New System.Drawing.Point(538, 5)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(110, 40)
        Me.OK_Button.TabIndex = 759
        Me.OK_Button.Text = "Seleziona"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.UseVisualStyleBackColor = False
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
        Me.Cancel_Button.Location = New System.Drawing.Point(868, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 758
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.dgElencoNominativi)
        Me.Panel3.Location = New System.Drawing.Point(257, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(732, 536)
        Me.Panel3.TabIndex = 505
        '
        'dgElencoNominativi
        '
        Me.dgElencoNominativi.AllowUserToAddRows = False
        Me.dgElencoNominativi.AllowUserToDeleteRows = False
        Me.dgElencoNominativi.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoNominativi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElencoNominativi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDAnagrafica_, Me.Codice_, Me.TipoContatto_, Me.IDTipologia_, Me.IDAzienda_, Me.DescrizioneNominativo_, Me.RagSociale_, Me.Cognome_, Me.Nome_, Me.DataDiNascita_, Me.Piva_, Me.CodiceFiscale_, Me.Indirizzo_, Me.Cap_, Me.Città_, Me.Provincia_, Me.Nazione_, Me.Telefono_, Me.Cellulare_, Me.Fax_, Me.Email_, Me.PEC, Me.SitoWeb_, Me.Banca_, Me.IBAN_, Me.Garsavia_, Me.Sconto_, Me.PasswordWeb_, Me.Col_AgenteAssociato})
        Me.dgElencoNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoNominativi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElencoNominativi.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgElencoNominativi.Location = New System.Drawing.Point(0, 0)
        Me.dgElencoNominativi.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dgElencoNominativi.Name = "dgElencoNominativi"
        Me.dgElencoNominativi.ReadOnly = True
        Me.dgElencoNominativi.RowHeadersVisible = False
        Me.dgElencoNominativi.RowHeadersWidth = 4
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoNominativi.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElencoNominativi.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElencoNominativi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoNominativi.Size = New System.Drawing.Size(732, 536)
        Me.dgElencoNominativi.TabIndex = 2
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(610, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(219, 20)
        Me.TextBox1.TabIndex = 663
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDAnagrafica"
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
        Me.DataGridViewTextBoxColumn13.Width = 250
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "RagSociale"
        Me.DataGridViewTextBoxColumn14.HeaderText = "RagSociale"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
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
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Di Nascita"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Piva"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Partita Iva"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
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
        Me.DataGridViewTextBoxColumn36.Width = 200
        '
        'ANAGRAFICABindingSource
        '
        '
        'IDAnagrafica_
        '
        Me.IDAnagrafica_.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica_.HeaderText = "IDAnagr."
        Me.IDAnagrafica_.Name = "IDAnagrafica_"
        Me.IDAnagrafica_.ReadOnly = True
        Me.IDAnagrafica_.Width = 60
        '
        'Codice_
        '
        Me.Codice_.DataPropertyName = "Codice"
        Me.Codice_.HeaderText = "Codice"
        Me.Codice_.Name = "Codice_"
        Me.Codice_.ReadOnly = True
        '
        'TipoContatto_
        '
        Me.TipoContatto_.DataPropertyName = "TipoContatto"
        Me.TipoContatto_.HeaderText = "TipoContatto"
        Me.TipoContatto_.Name = "TipoContatto_"
        Me.TipoContatto_.ReadOnly = True
        Me.TipoContatto_.Visible = False
        Me.TipoContatto_.Width = 80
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
        'DescrizioneNominativo_
        '
        Me.DescrizioneNominativo_.DataPropertyName = "DescrizioneNominativo"
        Me.DescrizioneNominativo_.HeaderText = "Rag. Sociale / Nominativo"
        Me.DescrizioneNominativo_.Name = "DescrizioneNominativo_"
        Me.DescrizioneNominativo_.ReadOnly = True
        Me.DescrizioneNominativo_.Width = 250
        '
        'RagSociale_
        '
        Me.RagSociale_.DataPropertyName = "RagSociale"
        Me.RagSociale_.HeaderText = "RagSociale"
        Me.RagSociale_.Name = "RagSociale_"
        Me.RagSociale_.ReadOnly = True
        Me.RagSociale_.Visible = False
        '
        'Cognome_
        '
        Me.Cognome_.DataPropertyName = "Cognome"
        Me.Cognome_.HeaderText = "Cognome"
        Me.Cognome_.Name = "Cognome_"
        Me.Cognome_.ReadOnly = True
        Me.Cognome_.Visible = False
        '
        'Nome_
        '
        Me.Nome_.DataPropertyName = "Nome"
        Me.Nome_.HeaderText = "Nome"
        Me.Nome_.Name = "Nome_"
        Me.Nome_.ReadOnly = True
        Me.Nome_.Visible = False
        '
        'DataDiNascita_
        '
        Me.DataDiNascita_.DataPropertyName = "DataDiNascita"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataDiNascita_.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataDiNascita_.HeaderText = "Data Di Nascita"
        Me.DataDiNascita_.Name = "DataDiNascita_"
        Me.DataDiNascita_.ReadOnly = True
        Me.DataDiNascita_.Visible = False
        '
        'Piva_
        '
        Me.Piva_.DataPropertyName = "Piva"
        Me.Piva_.HeaderText = "Partita Iva"
        Me.Piva_.Name = "Piva_"
        Me.Piva_.ReadOnly = True
        Me.Piva_.Width = 120
        '
        'CodiceFiscale_
        '
        Me.CodiceFiscale_.DataPropertyName = "CodiceFiscale"
        Me.CodiceFiscale_.HeaderText = "Codice Fiscale"
        Me.CodiceFiscale_.Name = "CodiceFiscale_"
        Me.CodiceFiscale_.ReadOnly = True
        Me.CodiceFiscale_.Width = 120
        '
        'Indirizzo_
        '
        Me.Indirizzo_.DataPropertyName = "Indirizzo"
        Me.Indirizzo_.HeaderText = "Indirizzo"
        Me.Indirizzo_.Name = "Indirizzo_"
        Me.Indirizzo_.ReadOnly = True
        Me.Indirizzo_.Width = 150
        '
        'Cap_
        '
        Me.Cap_.DataPropertyName = "Cap"
        Me.Cap_.HeaderText = "Cap"
        Me.Cap_.Name = "Cap_"
        Me.Cap_.ReadOnly = True
        '
        'Città_
        '
        Me.Città_.DataPropertyName = "Città"
        Me.Città_.HeaderText = "Comune"
        Me.Città_.Name = "Città_"
        Me.Città_.ReadOnly = True
        '
        'Provincia_
        '
        Me.Provincia_.DataPropertyName = "Provincia"
        Me.Provincia_.HeaderText = "Provincia"
        Me.Provincia_.Name = "Provincia_"
        Me.Provincia_.ReadOnly = True
        '
        'Nazione_
        '
        Me.Nazione_.DataPropertyName = "Nazione"
        Me.Nazione_.HeaderText = "Nazione"
        Me.Nazione_.Name = "Nazione_"
        Me.Nazione_.ReadOnly = True
        '
        'Telefono_
        '
        Me.Telefono_.DataPropertyName = "Telefono"
        Me.Telefono_.HeaderText = "Telefono"
        Me.Telefono_.Name = "Telefono_"
        Me.Telefono_.ReadOnly = True
        '
        'Cellulare_
        '
        Me.Cellulare_.DataPropertyName = "Cellulare"
        Me.Cellulare_.HeaderText = "Cellulare"
        Me.Cellulare_.Name = "Cellulare_"
        Me.Cellulare_.ReadOnly = True
        '
        'Fax_
        '
        Me.Fax_.DataPropertyName = "Fax"
        Me.Fax_.HeaderText = "Fax"
        Me.Fax_.Name = "Fax_"
        Me.Fax_.ReadOnly = True
        '
        'Email_
        '
        Me.Email_.DataPropertyName = "Email"
        Me.Email_.HeaderText = "Email"
        Me.Email_.Name = "Email_"
        Me.Email_.ReadOnly = True
        '
        'PEC
        '
        Me.PEC.DataPropertyName = "PEC"
        Me.PEC.HeaderText = "PEC"
        Me.PEC.Name = "PEC"
        Me.PEC.ReadOnly = True
        '
        'SitoWeb_
        '
        Me.SitoWeb_.DataPropertyName = "SitoWeb"
        Me.SitoWeb_.HeaderText = "Sito Web"
        Me.SitoWeb_.Name = "SitoWeb_"
        Me.SitoWeb_.ReadOnly = True
        '
        'Banca_
        '
        Me.Banca_.DataPropertyName = "Banca"
        Me.Banca_.HeaderText = "Banca"
        Me.Banca_.Name = "Banca_"
        Me.Banca_.ReadOnly = True
        '
        'IBAN_
        '
        Me.IBAN_.DataPropertyName = "IBAN"
        Me.IBAN_.HeaderText = "IBAN"
        Me.IBAN_.Name = "IBAN_"
        Me.IBAN_.ReadOnly = True
        '
        'Garsavia_
        '
        Me.Garsavia_.DataPropertyName = "Garsavia"
        Me.Garsavia_.HeaderText = "Garsavia"
        Me.Garsavia_.Name = "Garsavia_"
        Me.Garsavia_.ReadOnly = True
        Me.Garsavia_.Visible = False
        '
        'Sconto_
        '
        Me.Sconto_.DataPropertyName = "Sconto"
        Me.Sconto_.HeaderText = "Sconto Tot. sui Doc."
        Me.Sconto_.Name = "Sconto_"
        Me.Sconto_.ReadOnly = True
        Me.Sconto_.Visible = False
        '
        'PasswordWeb_
        '
        Me.PasswordWeb_.DataPropertyName = "PasswordWeb"
        Me.PasswordWeb_.HeaderText = "PasswordWeb"
        Me.PasswordWeb_.Name = "PasswordWeb_"
        Me.PasswordWeb_.ReadOnly = True
        Me.PasswordWeb_.Visible = False
        '
        'Col_AgenteAssociato
        '
        Me.Col_AgenteAssociato.DataPropertyName = "AgenteAssociato"
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.DarkGreen
        Me.Col_AgenteAssociato.DefaultCellStyle = DataGridViewCellStyle8
        Me.Col_AgenteAssociato.HeaderText = "Agente Associato"
        Me.Col_AgenteAssociato.Name = "Col_AgenteAssociato"
        Me.Col_AgenteAssociato.ReadOnly = True
        Me.Col_AgenteAssociato.Width = 200
        '
        'Form_RicercaNominativi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(993, 595)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "Form_RicercaNominativi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ricerca Nominativi"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanPulsanti.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgElencoNominativi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ANAGRAFICABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClienteDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FornitoreDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IDClienteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SocietàCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndirizzoCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CittàCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProvinciaCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PivaCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscaleCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListinoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CapCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelefonoCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellulareCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaxCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SitoWebCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtCercaXPIva As System.Windows.Forms.TextBox
    Friend WithEvents txtCercaCodCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtCercaXRagSociale As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCodArt As System.Windows.Forms.Label
    Friend WithEvents CodiceClienteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ANAGRAFICABindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PanPulsanti As System.Windows.Forms.Panel
    Friend WithEvents cmbTipoContatto As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents dgElencoNominativi As System.Windows.Forms.DataGridView
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbCategCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCercaPerTelefonoCellFax As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCErcaPerINdirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCercaXProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCercaPerComune As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents opzCheContieneDescr As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheiniziaPerDescr As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents opzCheContieneIndirizzo As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheIniziaIndirizzo As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckMostraContattiDisabilitati As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents btnElimina As Button
    Friend WithEvents btnNewCliente As Button
    Friend WithEvents btnAnteprimaStampa As Button
    Friend WithEvents btnAssociaNominativo As Button
    Friend WithEvents IDAnagrafica_ As DataGridViewTextBoxColumn
    Friend WithEvents Codice_ As DataGridViewTextBoxColumn
    Friend WithEvents TipoContatto_ As DataGridViewTextBoxColumn
    Friend WithEvents IDTipologia_ As DataGridViewTextBoxColumn
    Friend WithEvents IDAzienda_ As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneNominativo_ As DataGridViewTextBoxColumn
    Friend WithEvents RagSociale_ As DataGridViewTextBoxColumn
    Friend WithEvents Cognome_ As DataGridViewTextBoxColumn
    Friend WithEvents Nome_ As DataGridViewTextBoxColumn
    Friend WithEvents DataDiNascita_ As DataGridViewTextBoxColumn
    Friend WithEvents Piva_ As DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscale_ As DataGridViewTextBoxColumn
    Friend WithEvents Indirizzo_ As DataGridViewTextBoxColumn
    Friend WithEvents Cap_ As DataGridViewTextBoxColumn
    Friend WithEvents Città_ As DataGridViewTextBoxColumn
    Friend WithEvents Provincia_ As DataGridViewTextBoxColumn
    Friend WithEvents Nazione_ As DataGridViewTextBoxColumn
    Friend WithEvents Telefono_ As DataGridViewTextBoxColumn
    Friend WithEvents Cellulare_ As DataGridViewTextBoxColumn
    Friend WithEvents Fax_ As DataGridViewTextBoxColumn
    Friend WithEvents Email_ As DataGridViewTextBoxColumn
    Friend WithEvents PEC As DataGridViewTextBoxColumn
    Friend WithEvents SitoWeb_ As DataGridViewTextBoxColumn
    Friend WithEvents Banca_ As DataGridViewTextBoxColumn
    Friend WithEvents IBAN_ As DataGridViewTextBoxColumn
    Friend WithEvents Garsavia_ As DataGridViewTextBoxColumn
    Friend WithEvents Sconto_ As DataGridViewTextBoxColumn
    Friend WithEvents PasswordWeb_ As DataGridViewTextBoxColumn
    Friend WithEvents Col_AgenteAssociato As DataGridViewTextBoxColumn
End Class
