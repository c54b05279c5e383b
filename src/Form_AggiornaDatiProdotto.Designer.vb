<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_AggiornaDatiProdotto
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_AggiornaDatiProdotto))
        Me.cmbCat = New System.Windows.Forms.ComboBox()
        Me.cmbFornitore = New System.Windows.Forms.ComboBox()
        Me.txtPrezzoAcquisto = New System.Windows.Forms.TextBox()
        Me.lblCosto = New System.Windows.Forms.Label()
        Me.cmbTipologiaArticolo = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtQtàMinima = New System.Windows.Forms.TextBox()
        Me.txtNomeFileImmagine = New System.Windows.Forms.TextBox()
        Me.txtPathFIleImmagine = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtIDListinoDaAgg = New System.Windows.Forms.TextBox()
        Me.cmbListinoDaAggiornare = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lblAvanzamento2 = New System.Windows.Forms.Label()
        Me.lblCompletato2 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BackgroundArrotonda = New System.ComponentModel.BackgroundWorker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnViewCat = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnConfermaCategoria = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAggiornaTipologia = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnConfermaFornitore = New System.Windows.Forms.Button()
        Me.btnFornitore = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnAggPrzAcq = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnDelImage = New System.Windows.Forms.Button()
        Me.btnInsFoto = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grpArrotonda = New System.Windows.Forms.Panel()
        Me.btnProcArrotond = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnAggGiacMinima = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblArtSelezionati = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnConfermaEcommerce = New System.Windows.Forms.Button()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.opzEcommerceFalse = New System.Windows.Forms.RadioButton()
        Me.opzEcommerceTrue = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.grpArrotonda.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbCat
        '
        Me.cmbCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCat.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(11, 22)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(366, 21)
        Me.cmbCat.TabIndex = 501
        '
        'cmbFornitore
        '
        Me.cmbFornitore.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbFornitore.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbFornitore.FormattingEnabled = True
        Me.cmbFornitore.Location = New System.Drawing.Point(11, 22)
        Me.cmbFornitore.Name = "cmbFornitore"
        Me.cmbFornitore.Size = New System.Drawing.Size(366, 21)
        Me.cmbFornitore.TabIndex = 503
        '
        'txtPrezzoAcquisto
        '
        Me.txtPrezzoAcquisto.AcceptsReturn = True
        Me.txtPrezzoAcquisto.AcceptsTab = True
        Me.txtPrezzoAcquisto.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrezzoAcquisto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtPrezzoAcquisto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrezzoAcquisto.Location = New System.Drawing.Point(11, 21)
        Me.txtPrezzoAcquisto.Name = "txtPrezzoAcquisto"
        Me.txtPrezzoAcquisto.Size = New System.Drawing.Size(133, 22)
        Me.txtPrezzoAcquisto.TabIndex = 11
        Me.txtPrezzoAcquisto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCosto
        '
        Me.lblCosto.AutoSize = True
        Me.lblCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCosto.Location = New System.Drawing.Point(11, 6)
        Me.lblCosto.Name = "lblCosto"
        Me.lblCosto.Size = New System.Drawing.Size(130, 13)
        Me.lblCosto.TabIndex = 0
        Me.lblCosto.Text = "Prz. Acquisto iva esclusa"
        '
        'cmbTipologiaArticolo
        '
        Me.cmbTipologiaArticolo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipologiaArticolo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipologiaArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipologiaArticolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologiaArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipologiaArticolo.FormattingEnabled = True
        Me.cmbTipologiaArticolo.Items.AddRange(New Object() {"Articolo con Magazzino", "Articolo Assemblato", "Articolo Con Lotti/Scadenze", "Articolo con Numero Seriale", "Articolo Taglie e Colori", "Articolo/Servizio Senza Magazzino"})
        Me.cmbTipologiaArticolo.Location = New System.Drawing.Point(9, 22)
        Me.cmbTipologiaArticolo.Name = "cmbTipologiaArticolo"
        Me.cmbTipologiaArticolo.Size = New System.Drawing.Size(197, 21)
        Me.cmbTipologiaArticolo.TabIndex = 733
        Me.cmbTipologiaArticolo.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label27.Location = New System.Drawing.Point(6, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 13)
        Me.Label27.TabIndex = 500
        Me.Label27.Text = "Giacenza minima"
        '
        'txtQtàMinima
        '
        Me.txtQtàMinima.AcceptsReturn = True
        Me.txtQtàMinima.AcceptsTab = True
        Me.txtQtàMinima.BackColor = System.Drawing.SystemColors.Window
        Me.txtQtàMinima.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtQtàMinima.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtàMinima.Location = New System.Drawing.Point(6, 21)
        Me.txtQtàMinima.Name = "txtQtàMinima"
        Me.txtQtàMinima.Size = New System.Drawing.Size(133, 22)
        Me.txtQtàMinima.TabIndex = 501
        Me.txtQtàMinima.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNomeFileImmagine
        '
        Me.txtNomeFileImmagine.AcceptsReturn = True
        Me.txtNomeFileImmagine.AcceptsTab = True
        Me.txtNomeFileImmagine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeFileImmagine.Location = New System.Drawing.Point(3, 41)
        Me.txtNomeFileImmagine.Name = "txtNomeFileImmagine"
        Me.txtNomeFileImmagine.ReadOnly = True
        Me.txtNomeFileImmagine.Size = New System.Drawing.Size(33, 21)
        Me.txtNomeFileImmagine.TabIndex = 639
        Me.txtNomeFileImmagine.Visible = False
        '
        'txtPathFIleImmagine
        '
        Me.txtPathFIleImmagine.AcceptsReturn = True
        Me.txtPathFIleImmagine.AcceptsTab = True
        Me.txtPathFIleImmagine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathFIleImmagine.Location = New System.Drawing.Point(3, 22)
        Me.txtPathFIleImmagine.Name = "txtPathFIleImmagine"
        Me.txtPathFIleImmagine.ReadOnly = True
        Me.txtPathFIleImmagine.Size = New System.Drawing.Size(33, 21)
        Me.txtPathFIleImmagine.TabIndex = 638
        Me.txtPathFIleImmagine.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtIDListinoDaAgg
        '
        Me.txtIDListinoDaAgg.AcceptsReturn = True
        Me.txtIDListinoDaAgg.AcceptsTab = True
        Me.txtIDListinoDaAgg.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDListinoDaAgg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtIDListinoDaAgg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDListinoDaAgg.Location = New System.Drawing.Point(293, 49)
        Me.txtIDListinoDaAgg.Name = "txtIDListinoDaAgg"
        Me.txtIDListinoDaAgg.Size = New System.Drawing.Size(56, 22)
        Me.txtIDListinoDaAgg.TabIndex = 807
        Me.txtIDListinoDaAgg.TabStop = False
        Me.txtIDListinoDaAgg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDListinoDaAgg.Visible = False
        '
        'cmbListinoDaAggiornare
        '
        Me.cmbListinoDaAggiornare.BackColor = System.Drawing.Color.Lavender
        Me.cmbListinoDaAggiornare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbListinoDaAggiornare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListinoDaAggiornare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbListinoDaAggiornare.FormattingEnabled = True
        Me.cmbListinoDaAggiornare.Items.AddRange(New Object() {"Prezzo Fornitore"})
        Me.cmbListinoDaAggiornare.Location = New System.Drawing.Point(30, 70)
        Me.cmbListinoDaAggiornare.Name = "cmbListinoDaAggiornare"
        Me.cmbListinoDaAggiornare.Size = New System.Drawing.Size(383, 21)
        Me.cmbListinoDaAggiornare.TabIndex = 805
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label68.Location = New System.Drawing.Point(31, 54)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(93, 13)
        Me.Label68.TabIndex = 806
        Me.Label68.Text = "Seleziona Listino"
        '
        'lblAvanzamento2
        '
        Me.lblAvanzamento2.AutoSize = True
        Me.lblAvanzamento2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblAvanzamento2.Location = New System.Drawing.Point(27, 118)
        Me.lblAvanzamento2.Name = "lblAvanzamento2"
        Me.lblAvanzamento2.Size = New System.Drawing.Size(117, 13)
        Me.lblAvanzamento2.TabIndex = 804
        Me.lblAvanzamento2.Text = "Stato aggiornamento"
        Me.lblAvanzamento2.Visible = False
        '
        'lblCompletato2
        '
        Me.lblCompletato2.AutoSize = True
        Me.lblCompletato2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCompletato2.ForeColor = System.Drawing.Color.Green
        Me.lblCompletato2.Location = New System.Drawing.Point(459, 118)
        Me.lblCompletato2.Name = "lblCompletato2"
        Me.lblCompletato2.Size = New System.Drawing.Size(70, 13)
        Me.lblCompletato2.TabIndex = 803
        Me.lblCompletato2.Text = "Completato!"
        Me.lblCompletato2.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(30, 105)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(499, 10)
        Me.ProgressBar2.TabIndex = 802
        Me.ProgressBar2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(31, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(351, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Procedi all'arrotondamento prezzi listino per gli articoli selezionati."
        '
        'BackgroundArrotonda
        '
        Me.BackgroundArrotonda.WorkerReportsProgress = True
        Me.BackgroundArrotonda.WorkerSupportsCancellation = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnViewCat)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.btnConfermaCategoria)
        Me.Panel1.Controls.Add(Me.cmbCat)
        Me.Panel1.Location = New System.Drawing.Point(3, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(552, 60)
        Me.Panel1.TabIndex = 756
        '
        'btnViewCat
        '
        Me.btnViewCat.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewCat.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewCat.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewCat.Location = New System.Drawing.Point(383, 17)
        Me.btnViewCat.Name = "btnViewCat"
        Me.btnViewCat.Size = New System.Drawing.Size(30, 30)
        Me.btnViewCat.TabIndex = 765
        Me.btnViewCat.TabStop = False
        Me.btnViewCat.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Enabled = False
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label17.Location = New System.Drawing.Point(11, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 13)
        Me.Label17.TabIndex = 675
        Me.Label17.Text = "Categoria Articolo "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnConfermaCategoria
        '
        Me.btnConfermaCategoria.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaCategoria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaCategoria.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaCategoria.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConfermaCategoria.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaCategoria.Location = New System.Drawing.Point(432, 12)
        Me.btnConfermaCategoria.Name = "btnConfermaCategoria"
        Me.btnConfermaCategoria.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaCategoria.TabIndex = 763
        Me.btnConfermaCategoria.Text = "Aggiorna"
        Me.btnConfermaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaCategoria.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnAggiornaTipologia)
        Me.Panel2.Controls.Add(Me.cmbTipologiaArticolo)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(3, 114)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(332, 60)
        Me.Panel2.TabIndex = 757
        '
        'btnAggiornaTipologia
        '
        Me.btnAggiornaTipologia.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiornaTipologia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiornaTipologia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiornaTipologia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiornaTipologia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiornaTipologia.ForeColor = System.Drawing.Color.Black
        Me.btnAggiornaTipologia.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnAggiornaTipologia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiornaTipologia.Location = New System.Drawing.Point(211, 12)
        Me.btnAggiornaTipologia.Name = "btnAggiornaTipologia"
        Me.btnAggiornaTipologia.Size = New System.Drawing.Size(110, 40)
        Me.btnAggiornaTipologia.TabIndex = 764
        Me.btnAggiornaTipologia.Text = "Aggiorna"
        Me.btnAggiornaTipologia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiornaTipologia.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(9, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 676
        Me.Label3.Text = "Tipologia Articolo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnConfermaFornitore)
        Me.Panel3.Controls.Add(Me.btnFornitore)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.cmbFornitore)
        Me.Panel3.Location = New System.Drawing.Point(3, 178)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(552, 60)
        Me.Panel3.TabIndex = 758
        '
        'btnConfermaFornitore
        '
        Me.btnConfermaFornitore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaFornitore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaFornitore.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaFornitore.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConfermaFornitore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaFornitore.Location = New System.Drawing.Point(432, 12)
        Me.btnConfermaFornitore.Name = "btnConfermaFornitore"
        Me.btnConfermaFornitore.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaFornitore.TabIndex = 766
        Me.btnConfermaFornitore.Text = "Aggiorna"
        Me.btnConfermaFornitore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaFornitore.UseVisualStyleBackColor = False
        '
        'btnFornitore
        '
        Me.btnFornitore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnFornitore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFornitore.Image = My.Resources.Resources.w10_search_25px
        Me.btnFornitore.Location = New System.Drawing.Point(383, 17)
        Me.btnFornitore.Name = "btnFornitore"
        Me.btnFornitore.Size = New System.Drawing.Size(30, 30)
        Me.btnFornitore.TabIndex = 767
        Me.btnFornitore.TabStop = False
        Me.btnFornitore.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(11, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 13)
        Me.Label4.TabIndex = 677
        Me.Label4.Text = "Fornitore di riferimento"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnAggPrzAcq)
        Me.Panel4.Controls.Add(Me.txtPrezzoAcquisto)
        Me.Panel4.Controls.Add(Me.lblCosto)
        Me.Panel4.Location = New System.Drawing.Point(4, 242)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(270, 60)
        Me.Panel4.TabIndex = 759
        '
        'btnAggPrzAcq
        '
        Me.btnAggPrzAcq.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggPrzAcq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggPrzAcq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggPrzAcq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggPrzAcq.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggPrzAcq.ForeColor = System.Drawing.Color.Black
        Me.btnAggPrzAcq.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnAggPrzAcq.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggPrzAcq.Location = New System.Drawing.Point(151, 12)
        Me.btnAggPrzAcq.Name = "btnAggPrzAcq"
        Me.btnAggPrzAcq.Size = New System.Drawing.Size(110, 40)
        Me.btnAggPrzAcq.TabIndex = 767
        Me.btnAggPrzAcq.Text = "Aggiorna"
        Me.btnAggPrzAcq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggPrzAcq.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.txtNomeFileImmagine)
        Me.Panel6.Controls.Add(Me.btnDelImage)
        Me.Panel6.Controls.Add(Me.txtPathFIleImmagine)
        Me.Panel6.Controls.Add(Me.btnInsFoto)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Location = New System.Drawing.Point(4, 306)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(552, 70)
        Me.Panel6.TabIndex = 761
        '
        'btnDelImage
        '
        Me.btnDelImage.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelImage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelImage.ForeColor = System.Drawing.Color.Black
        Me.btnDelImage.Image = My.Resources.Resources.w10_no_camera_32px
        Me.btnDelImage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelImage.Location = New System.Drawing.Point(271, 22)
        Me.btnDelImage.Name = "btnDelImage"
        Me.btnDelImage.Size = New System.Drawing.Size(188, 40)
        Me.btnDelImage.TabIndex = 769
        Me.btnDelImage.Text = "Elimina foto del prodotto"
        Me.btnDelImage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelImage.UseVisualStyleBackColor = False
        '
        'btnInsFoto
        '
        Me.btnInsFoto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsFoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsFoto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsFoto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsFoto.ForeColor = System.Drawing.Color.Black
        Me.btnInsFoto.Image = My.Resources.Resources.w10_camera_32px
        Me.btnInsFoto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsFoto.Location = New System.Drawing.Point(83, 22)
        Me.btnInsFoto.Name = "btnInsFoto"
        Me.btnInsFoto.Size = New System.Drawing.Size(188, 40)
        Me.btnInsFoto.TabIndex = 768
        Me.btnInsFoto.Text = "Associa foto al prodotto"
        Me.btnInsFoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsFoto.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(11, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Foto Prodotto"
        '
        'grpArrotonda
        '
        Me.grpArrotonda.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grpArrotonda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grpArrotonda.Controls.Add(Me.btnProcArrotond)
        Me.grpArrotonda.Controls.Add(Me.txtIDListinoDaAgg)
        Me.grpArrotonda.Controls.Add(Me.Label2)
        Me.grpArrotonda.Controls.Add(Me.cmbListinoDaAggiornare)
        Me.grpArrotonda.Controls.Add(Me.ProgressBar2)
        Me.grpArrotonda.Controls.Add(Me.Label68)
        Me.grpArrotonda.Controls.Add(Me.lblCompletato2)
        Me.grpArrotonda.Controls.Add(Me.lblAvanzamento2)
        Me.grpArrotonda.Location = New System.Drawing.Point(4, 380)
        Me.grpArrotonda.Name = "grpArrotonda"
        Me.grpArrotonda.Size = New System.Drawing.Size(552, 144)
        Me.grpArrotonda.TabIndex = 762
        '
        'btnProcArrotond
        '
        Me.btnProcArrotond.BackColor = System.Drawing.Color.GhostWhite
        Me.btnProcArrotond.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProcArrotond.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProcArrotond.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProcArrotond.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcArrotond.ForeColor = System.Drawing.Color.Black
        Me.btnProcArrotond.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnProcArrotond.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProcArrotond.Location = New System.Drawing.Point(419, 59)
        Me.btnProcArrotond.Name = "btnProcArrotond"
        Me.btnProcArrotond.Size = New System.Drawing.Size(110, 40)
        Me.btnProcArrotond.TabIndex = 768
        Me.btnProcArrotond.Text = "Aggiorna"
        Me.btnProcArrotond.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProcArrotond.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.btnAggGiacMinima)
        Me.Panel8.Controls.Add(Me.txtQtàMinima)
        Me.Panel8.Location = New System.Drawing.Point(277, 242)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(278, 60)
        Me.Panel8.TabIndex = 763
        '
        'btnAggGiacMinima
        '
        Me.btnAggGiacMinima.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggGiacMinima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggGiacMinima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggGiacMinima.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggGiacMinima.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggGiacMinima.ForeColor = System.Drawing.Color.Black
        Me.btnAggGiacMinima.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnAggGiacMinima.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggGiacMinima.Location = New System.Drawing.Point(145, 12)
        Me.btnAggGiacMinima.Name = "btnAggGiacMinima"
        Me.btnAggGiacMinima.Size = New System.Drawing.Size(110, 40)
        Me.btnAggGiacMinima.TabIndex = 767
        Me.btnAggGiacMinima.Text = "Aggiorna"
        Me.btnAggGiacMinima.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggGiacMinima.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.lblArtSelezionati)
        Me.Panel5.Location = New System.Drawing.Point(3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(552, 42)
        Me.Panel5.TabIndex = 766
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(301, 21)
        Me.Label1.TabIndex = 764
        Me.Label1.Text = "Reimposta i dati dei prodotti selezionati"
        '
        'lblArtSelezionati
        '
        Me.lblArtSelezionati.AutoSize = True
        Me.lblArtSelezionati.BackColor = System.Drawing.Color.Transparent
        Me.lblArtSelezionati.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArtSelezionati.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtSelezionati.ForeColor = System.Drawing.Color.White
        Me.lblArtSelezionati.Location = New System.Drawing.Point(338, 12)
        Me.lblArtSelezionati.Name = "lblArtSelezionati"
        Me.lblArtSelezionati.Size = New System.Drawing.Size(122, 19)
        Me.lblArtSelezionati.TabIndex = 751
        Me.lblArtSelezionati.Text = "Articoli selezionati: "
        Me.lblArtSelezionati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label132)
        Me.Panel7.Controls.Add(Me.opzEcommerceFalse)
        Me.Panel7.Controls.Add(Me.opzEcommerceTrue)
        Me.Panel7.Controls.Add(Me.btnConfermaEcommerce)
        Me.Panel7.Location = New System.Drawing.Point(338, 114)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(217, 60)
        Me.Panel7.TabIndex = 765
        '
        'btnConfermaEcommerce
        '
        Me.btnConfermaEcommerce.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaEcommerce.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaEcommerce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaEcommerce.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaEcommerce.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaEcommerce.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaEcommerce.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConfermaEcommerce.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaEcommerce.Location = New System.Drawing.Point(97, 12)
        Me.btnConfermaEcommerce.Name = "btnConfermaEcommerce"
        Me.btnConfermaEcommerce.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaEcommerce.TabIndex = 764
        Me.btnConfermaEcommerce.Text = "Aggiorna"
        Me.btnConfermaEcommerce.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaEcommerce.UseVisualStyleBackColor = False
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(4, 4)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(70, 26)
        Me.Label132.TabIndex = 1521
        Me.Label132.Text = "Prodotto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E-Commerce"
        '
        'opzEcommerceFalse
        '
        Me.opzEcommerceFalse.AutoSize = True
        Me.opzEcommerceFalse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEcommerceFalse.Location = New System.Drawing.Point(51, 35)
        Me.opzEcommerceFalse.Name = "opzEcommerceFalse"
        Me.opzEcommerceFalse.Size = New System.Drawing.Size(40, 17)
        Me.opzEcommerceFalse.TabIndex = 1520
        Me.opzEcommerceFalse.Text = "No"
        Me.opzEcommerceFalse.UseVisualStyleBackColor = True
        '
        'opzEcommerceTrue
        '
        Me.opzEcommerceTrue.AutoSize = True
        Me.opzEcommerceTrue.Checked = True
        Me.opzEcommerceTrue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEcommerceTrue.Location = New System.Drawing.Point(7, 35)
        Me.opzEcommerceTrue.Name = "opzEcommerceTrue"
        Me.opzEcommerceTrue.Size = New System.Drawing.Size(34, 17)
        Me.opzEcommerceTrue.TabIndex = 1519
        Me.opzEcommerceTrue.TabStop = True
        Me.opzEcommerceTrue.Text = "Si"
        Me.opzEcommerceTrue.UseVisualStyleBackColor = True
        '
        'Form_AggiornaDatiProdotto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(558, 527)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.grpArrotonda)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_AggiornaDatiProdotto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna dati prodotto"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.grpArrotonda.ResumeLayout(False)
        Me.grpArrotonda.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFornitore As System.Windows.Forms.ComboBox
    Friend WithEvents txtPrezzoAcquisto As System.Windows.Forms.TextBox
    Friend WithEvents lblCosto As System.Windows.Forms.Label
    Friend WithEvents cmbTipologiaArticolo As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtQtàMinima As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtNomeFileImmagine As System.Windows.Forms.TextBox
    Friend WithEvents txtPathFIleImmagine As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblAvanzamento2 As System.Windows.Forms.Label
    Friend WithEvents lblCompletato2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtIDListinoDaAgg As System.Windows.Forms.TextBox
    Friend WithEvents cmbListinoDaAggiornare As System.Windows.Forms.ComboBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents BackgroundArrotonda As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents grpArrotonda As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnConfermaCategoria As System.Windows.Forms.Button
    Friend WithEvents btnViewCat As System.Windows.Forms.Button
    Friend WithEvents btnAggiornaTipologia As System.Windows.Forms.Button
    Friend WithEvents btnFornitore As System.Windows.Forms.Button
    Friend WithEvents btnConfermaFornitore As System.Windows.Forms.Button
    Friend WithEvents btnAggPrzAcq As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnAggGiacMinima As System.Windows.Forms.Button
    Friend WithEvents btnDelImage As System.Windows.Forms.Button
    Friend WithEvents btnInsFoto As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnProcArrotond As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblArtSelezionati As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnConfermaEcommerce As System.Windows.Forms.Button
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Private WithEvents opzEcommerceFalse As System.Windows.Forms.RadioButton
    Private WithEvents opzEcommerceTrue As System.Windows.Forms.RadioButton
End Class
