<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selElemArtProd
     Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(selElemArtProd))
        Me.PanRicerche = New System.Windows.Forms.Panel()
        Me.PanVisualizzaColonne = New System.Windows.Forms.Panel()
        Me.LinkColonne = New System.Windows.Forms.LinkLabel()
        Me.txtIDCategoria = New System.Windows.Forms.TextBox()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.txtIDFornitore = New System.Windows.Forms.TextBox()
        Me.cmbFornitore = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCercaXBarcode = New System.Windows.Forms.TextBox()
        Me.txtStrCodArt = New System.Windows.Forms.TextBox()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDescr = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.lblQta = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnSeleziona = New System.Windows.Forms.Button()
        Me.lblNumArt = New System.Windows.Forms.Label()
        Me.txtPezzi = New System.Windows.Forms.TextBox()
        Me.lblArtok = New System.Windows.Forms.Label()
        Me.dgArticolo = New System.Windows.Forms.DataGridView()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArtSostituito_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCodiceIva_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitore_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoFornitoreIvato_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostoMedio_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàMinima_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtàDisponibile_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Assemblato_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.selezionato_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanRicerche.SuspendLayout()
        Me.PanVisualizzaColonne.SuspendLayout()
        Me.PanPulsanti.SuspendLayout()
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanRicerche
        '
        Me.PanRicerche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanRicerche.BackColor = System.Drawing.SystemColors.Control
        Me.PanRicerche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanRicerche.Controls.Add(Me.PanVisualizzaColonne)
        Me.PanRicerche.Controls.Add(Me.txtIDCategoria)
        Me.PanRicerche.Controls.Add(Me.opzCheContieneDescr)
        Me.PanRicerche.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.PanRicerche.Controls.Add(Me.txtIDFornitore)
        Me.PanRicerche.Controls.Add(Me.cmbFornitore)
        Me.PanRicerche.Controls.Add(Me.Label4)
        Me.PanRicerche.Controls.Add(Me.Label14)
        Me.PanRicerche.Controls.Add(Me.txtCercaXBarcode)
        Me.PanRicerche.Controls.Add(Me.txtStrCodArt)
        Me.PanRicerche.Controls.Add(Me.cmbCategoria)
        Me.PanRicerche.Controls.Add(Me.Label3)
        Me.PanRicerche.Controls.Add(Me.Label5)
        Me.PanRicerche.Controls.Add(Me.lblDescr)
        Me.PanRicerche.Controls.Add(Me.txtCodArticolo)
        Me.PanRicerche.Controls.Add(Me.txtDescrizione)
        Me.PanRicerche.Location = New System.Drawing.Point(4, 3)
        Me.PanRicerche.Name = "PanRicerche"
        Me.PanRicerche.Size = New System.Drawing.Size(251, 406)
        Me.PanRicerche.TabIndex = 500
        '
        'PanVisualizzaColonne
        '
        Me.PanVisualizzaColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanVisualizzaColonne.Controls.Add(Me.LinkColonne)
        Me.PanVisualizzaColonne.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanVisualizzaColonne.Location = New System.Drawing.Point(115, 383)
        Me.PanVisualizzaColonne.Name = "PanVisualizzaColonne"
        Me.PanVisualizzaColonne.Size = New System.Drawing.Size(131, 20)
        Me.PanVisualizzaColonne.TabIndex = 592
        Me.PanVisualizzaColonne.Visible = False
        '
        'LinkColonne
        '
        Me.LinkColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkColonne.AutoSize = True
        Me.LinkColonne.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkColonne.LinkColor = System.Drawing.Color.Navy
        Me.LinkColonne.Location = New System.Drawing.Point(15, 4)
        Me.LinkColonne.Name = "LinkColonne"
        Me.LinkColonne.Size = New System.Drawing.Size(104, 13)
        Me.LinkColonne.TabIndex = 500
        Me.LinkColonne.TabStop = True
        Me.LinkColonne.Text = "Visualizza Colonne"
        '
        'txtIDCategoria
        '
        Me.txtIDCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDCategoria.Location = New System.Drawing.Point(189, 172)
        Me.txtIDCategoria.Name = "txtIDCategoria"
        Me.txtIDCategoria.Size = New System.Drawing.Size(53, 22)
        Me.txtIDCategoria.TabIndex = 591
        Me.txtIDCategoria.Visible = False
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(140, 47)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContieneDescr.TabIndex = 583
        Me.opzCheContieneDescr.Text = "che contiene..."
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(6, 47)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 582
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per..."
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'txtIDFornitore
        '
        Me.txtIDFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDFornitore.Location = New System.Drawing.Point(106, 221)
        Me.txtIDFornitore.Name = "txtIDFornitore"
        Me.txtIDFornitore.Size = New System.Drawing.Size(39, 22)
        Me.txtIDFornitore.TabIndex = 580
        Me.txtIDFornitore.Visible = False
        '
        'cmbFornitore
        '
        Me.cmbFornitore.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbFornitore.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbFornitore.FormattingEnabled = True
        Me.cmbFornitore.Location = New System.Drawing.Point(3, 247)
        Me.cmbFornitore.Name = "cmbFornitore"
        Me.cmbFornitore.Size = New System.Drawing.Size(239, 21)
        Me.cmbFornitore.TabIndex = 577
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(3, 229)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 578
        Me.Label4.Text = "Ultimo Fornitore"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(3, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 576
        Me.Label14.Text = "Codice a Barre"
        '
        'txtCercaXBarcode
        '
        Me.txtCercaXBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXBarcode.Location = New System.Drawing.Point(3, 141)
        Me.txtCercaXBarcode.Name = "txtCercaXBarcode"
        Me.txtCercaXBarcode.Size = New System.Drawing.Size(239, 22)
        Me.txtCercaXBarcode.TabIndex = 2
        '
        'txtStrCodArt
        '
        Me.txtStrCodArt.BackColor = System.Drawing.Color.PapayaWhip
        Me.txtStrCodArt.Enabled = False
        Me.txtStrCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtStrCodArt.Location = New System.Drawing.Point(106, 175)
        Me.txtStrCodArt.Name = "txtStrCodArt"
        Me.txtStrCodArt.Size = New System.Drawing.Size(57, 22)
        Me.txtStrCodArt.TabIndex = 574
        Me.txtStrCodArt.TabStop = False
        Me.txtStrCodArt.Visible = False
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(3, 196)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(239, 21)
        Me.cmbCategoria.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(3, 178)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Categoria"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(3, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Cod.Articolo"
        '
        'lblDescr
        '
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescr.Location = New System.Drawing.Point(3, 6)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.Size = New System.Drawing.Size(66, 13)
        Me.lblDescr.TabIndex = 4
        Me.lblDescr.Text = "Descrizione"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArticolo.Location = New System.Drawing.Point(3, 93)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(239, 22)
        Me.txtCodArticolo.TabIndex = 1
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(3, 23)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(239, 22)
        Me.txtDescrizione.TabIndex = 0
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPulsanti.Controls.Add(Me.lblQta)
        Me.PanPulsanti.Controls.Add(Me.Label29)
        Me.PanPulsanti.Controls.Add(Me.Cancel_Button)
        Me.PanPulsanti.Controls.Add(Me.btnSeleziona)
        Me.PanPulsanti.Controls.Add(Me.lblNumArt)
        Me.PanPulsanti.Controls.Add(Me.txtPezzi)
        Me.PanPulsanti.Controls.Add(Me.lblArtok)
        Me.PanPulsanti.Location = New System.Drawing.Point(259, 360)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(676, 49)
        Me.PanPulsanti.TabIndex = 501
        '
        'lblQta
        '
        Me.lblQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQta.AutoSize = True
        Me.lblQta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQta.ForeColor = System.Drawing.Color.White
        Me.lblQta.Location = New System.Drawing.Point(338, 4)
        Me.lblQta.Name = "lblQta"
        Me.lblQta.Size = New System.Drawing.Size(104, 13)
        Me.lblQta.TabIndex = 766
        Me.lblQta.Text = "Seleziona Quantità"
        Me.lblQta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(14, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 13)
        Me.Label29.TabIndex = 587
        Me.Label29.Text = "N° Articoli"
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
        Me.Cancel_Button.Image = My.Resources.Resources.w10_return_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(557, 2)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 763
        Me.Cancel_Button.Text = "Annulla"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnSeleziona
        '
        Me.btnSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleziona.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSeleziona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleziona.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleziona.ForeColor = System.Drawing.Color.Black
        Me.btnSeleziona.Image = My.Resources.Resources.w10_add_32px
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.Location = New System.Drawing.Point(447, 2)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(110, 40)
        Me.btnSeleziona.TabIndex = 764
        Me.btnSeleziona.Text = "Inserisci"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.UseVisualStyleBackColor = False
        '
        'lblNumArt
        '
        Me.lblNumArt.BackColor = System.Drawing.Color.White
        Me.lblNumArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumArt.ForeColor = System.Drawing.Color.Black
        Me.lblNumArt.Location = New System.Drawing.Point(9, 24)
        Me.lblNumArt.Name = "lblNumArt"
        Me.lblNumArt.Size = New System.Drawing.Size(68, 19)
        Me.lblNumArt.TabIndex = 588
        Me.lblNumArt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPezzi
        '
        Me.txtPezzi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPezzi.Location = New System.Drawing.Point(340, 21)
        Me.txtPezzi.Name = "txtPezzi"
        Me.txtPezzi.Size = New System.Drawing.Size(101, 20)
        Me.txtPezzi.TabIndex = 585
        Me.txtPezzi.Text = "1"
        Me.txtPezzi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblArtok
        '
        Me.lblArtok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblArtok.AutoSize = True
        Me.lblArtok.BackColor = System.Drawing.Color.Transparent
        Me.lblArtok.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblArtok.ForeColor = System.Drawing.Color.White
        Me.lblArtok.Location = New System.Drawing.Point(154, 12)
        Me.lblArtok.Name = "lblArtok"
        Me.lblArtok.Size = New System.Drawing.Size(127, 21)
        Me.lblArtok.TabIndex = 586
        Me.lblArtok.Text = "Articolo Inserito"
        Me.lblArtok.Visible = False
        '
        'dgArticolo
        '
        Me.dgArticolo.AllowUserToAddRows = False
        Me.dgArticolo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgArticolo.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgArticolo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgArticolo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticolo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me.CodiceArticolo_, Me.CodiceArtSostituito_, Me.IDcategorie_, Me.Descrizione_, Me.categoria_, Me.UM_, Me.IDCodiceIva_, Me.PrezzoFornitore_, Me.PrezzoFornitoreIvato_, Me.CostoMedio_, Me.QtàMinima_, Me.QtàDisponibile_, Me.Barcode_, Me.Assemblato_, Me.selezionato_, Me.DescrizioneNominativo, Me.IDAnagrafica, Me.IDTipologiaArticolo})
        Me.dgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgArticolo.Location = New System.Drawing.Point(259, 3)
        Me.dgArticolo.MultiSelect = False
        Me.dgArticolo.Name = "dgArticolo"
        Me.dgArticolo.ReadOnly = True
        Me.dgArticolo.RowHeadersVisible = False
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgArticolo.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgArticolo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticolo.Size = New System.Drawing.Size(676, 351)
        Me.dgArticolo.TabIndex = 4
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        '
        'CodiceArticolo_
        '
        Me.CodiceArticolo_.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo_.HeaderText = "Cod.Articolo"
        Me.CodiceArticolo_.Name = "CodiceArticolo_"
        Me.CodiceArticolo_.ReadOnly = True
        '
        'CodiceArtSostituito_
        '
        Me.CodiceArtSostituito_.DataPropertyName = "CodiceArtSostituito"
        Me.CodiceArtSostituito_.HeaderText = "Cod.Art.Sostituito"
        Me.CodiceArtSostituito_.Name = "CodiceArtSostituito_"
        Me.CodiceArtSostituito_.ReadOnly = True
        '
        'IDcategorie_
        '
        Me.IDcategorie_.DataPropertyName = "IDcategorie"
        Me.IDcategorie_.HeaderText = "IDcategorie"
        Me.IDcategorie_.Name = "IDcategorie_"
        Me.IDcategorie_.ReadOnly = True
        Me.IDcategorie_.Visible = False
        '
        'Descrizione_
        '
        Me.Descrizione_.DataPropertyName = "Descrizione"
        Me.Descrizione_.HeaderText = "Descrizione"
        Me.Descrizione_.Name = "Descrizione_"
        Me.Descrizione_.ReadOnly = True
        Me.Descrizione_.Width = 160
        '
        'categoria_
        '
        Me.categoria_.DataPropertyName = "categoria"
        Me.categoria_.HeaderText = "Categoria"
        Me.categoria_.Name = "categoria_"
        Me.categoria_.ReadOnly = True
        '
        'UM_
        '
        Me.UM_.DataPropertyName = "UM"
        Me.UM_.HeaderText = "UM"
        Me.UM_.Name = "UM_"
        Me.UM_.ReadOnly = True
        Me.UM_.Width = 40
        '
        'IDCodiceIva_
        '
        Me.IDCodiceIva_.DataPropertyName = "IDCodiceIva"
        Me.IDCodiceIva_.HeaderText = "IDCodiceIva"
        Me.IDCodiceIva_.Name = "IDCodiceIva_"
        Me.IDCodiceIva_.ReadOnly = True
        Me.IDCodiceIva_.Visible = False
        '
        'PrezzoFornitore_
        '
        Me.PrezzoFornitore_.DataPropertyName = "PrezzoFornitore"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.PrezzoFornitore_.DefaultCellStyle = DataGridViewCellStyle15
        Me.PrezzoFornitore_.HeaderText = "Prz.Acquisto (iva escl.)"
        Me.PrezzoFornitore_.Name = "PrezzoFornitore_"
        Me.PrezzoFornitore_.ReadOnly = True
        '
        'PrezzoFornitoreIvato_
        '
        Me.PrezzoFornitoreIvato_.DataPropertyName = "PrezzoFornitoreIvato"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.PrezzoFornitoreIvato_.DefaultCellStyle = DataGridViewCellStyle16
        Me.PrezzoFornitoreIvato_.HeaderText = "Prz.Acquisto (Ivato)"
        Me.PrezzoFornitoreIvato_.Name = "PrezzoFornitoreIvato_"
        Me.PrezzoFornitoreIvato_.ReadOnly = True
        '
        'CostoMedio_
        '
        Me.CostoMedio_.DataPropertyName = "CostoMedio"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CostoMedio_.DefaultCellStyle = DataGridViewCellStyle13
        Me.CostoMedio_.HeaderText = "Costo Medio"
        Me.CostoMedio_.Name = "CostoMedio_"
        Me.CostoMedio_.ReadOnly = True
        '
        'QtàMinima_
        '
        Me.QtàMinima_.DataPropertyName = "QtàMinima"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.QtàMinima_.DefaultCellStyle = DataGridViewCellStyle12
        Me.QtàMinima_.HeaderText = "Qtà Minima"
        Me.QtàMinima_.Name = "QtàMinima_"
        Me.QtàMinima_.ReadOnly = True
        '
        'QtàDisponibile_
        '
        Me.QtàDisponibile_.DataPropertyName = "QtàDisponibile"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.QtàDisponibile_.DefaultCellStyle = DataGridViewCellStyle11
        Me.QtàDisponibile_.HeaderText = "Qtà Disponibile"
        Me.QtàDisponibile_.Name = "QtàDisponibile_"
        Me.QtàDisponibile_.ReadOnly = True
        '
        'Barcode_
        '
        Me.Barcode_.DataPropertyName = "Barcode"
        Me.Barcode_.HeaderText = "Barcode"
        Me.Barcode_.Name = "Barcode_"
        Me.Barcode_.ReadOnly = True
        Me.Barcode_.Visible = False
        '
        'Assemblato_
        '
        Me.Assemblato_.DataPropertyName = "Assemblato"
        Me.Assemblato_.HeaderText = "Assemblato"
        Me.Assemblato_.Name = "Assemblato_"
        Me.Assemblato_.ReadOnly = True
        Me.Assemblato_.Visible = False
        '
        'selezionato_
        '
        Me.selezionato_.DataPropertyName = "selezionato"
        Me.selezionato_.HeaderText = "selezionato"
        Me.selezionato_.Name = "selezionato_"
        Me.selezionato_.ReadOnly = True
        Me.selezionato_.Visible = False
        '
        'DescrizioneNominativo
        '
        Me.DescrizioneNominativo.DataPropertyName = "DescrizioneNominativo"
        Me.DescrizioneNominativo.HeaderText = "DescrizioneNominativo"
        Me.DescrizioneNominativo.Name = "DescrizioneNominativo"
        Me.DescrizioneNominativo.ReadOnly = True
        Me.DescrizioneNominativo.Visible = False
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'IDTipologiaArticolo
        '
        Me.IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.HeaderText = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.Name = "IDTipologiaArticolo"
        Me.IDTipologiaArticolo.ReadOnly = True
        Me.IDTipologiaArticolo.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'selElemArtProd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(940, 412)
        Me.Controls.Add(Me.dgArticolo)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.PanRicerche)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "selElemArtProd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Articoli per produzione"
        Me.PanRicerche.ResumeLayout(False)
        Me.PanRicerche.PerformLayout()
        Me.PanVisualizzaColonne.ResumeLayout(False)
        Me.PanVisualizzaColonne.PerformLayout()
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanPulsanti.PerformLayout()
        CType(Me.dgArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AliquotaIVADataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CategoriaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents FornitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PanRicerche As Panel
    Friend WithEvents cmbCategoria As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblDescr As Label
    Friend WithEvents txtCodArticolo As TextBox
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents txtStrCodArt As TextBox
    Friend WithEvents PanPulsanti As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents txtCercaXBarcode As TextBox
    Friend WithEvents IDArticoloDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticoloDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents IDcategorieDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents UMDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents IDFornitoreDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SocietàFDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents BarcodeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents AssemblatoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SelezionatoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents cmbFornitore As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtIDFornitore As TextBox
    Friend WithEvents opzCheContieneDescr As RadioButton
    Friend WithEvents opzCheiniziaPerDescr As RadioButton
    Friend WithEvents Listino1 As DataGridViewTextBoxColumn
    Friend WithEvents Listino2 As DataGridViewTextBoxColumn
    Friend WithEvents Listino3 As DataGridViewTextBoxColumn
    Friend WithEvents Listino4 As DataGridViewTextBoxColumn
    Friend WithEvents Listino5 As DataGridViewTextBoxColumn
    Friend WithEvents Listino6 As DataGridViewTextBoxColumn
    Friend WithEvents Listino7 As DataGridViewTextBoxColumn
    Friend WithEvents Listino8 As DataGridViewTextBoxColumn
    Friend WithEvents Listino9 As DataGridViewTextBoxColumn
    Friend WithEvents Listino10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArtSostituito As DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents categoria As DataGridViewTextBoxColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents IDCodiceIva As DataGridViewTextBoxColumn
    Friend WithEvents IDFornitore As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitore As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitoreIvato As DataGridViewTextBoxColumn
    Friend WithEvents CostoMedio As DataGridViewTextBoxColumn
    Friend WithEvents QtàMinima As DataGridViewTextBoxColumn
    Friend WithEvents QtàDisponibile As DataGridViewTextBoxColumn
    Friend WithEvents SocietàF As DataGridViewTextBoxColumn
    Friend WithEvents Barcode As DataGridViewTextBoxColumn
    Friend WithEvents Assemblato As DataGridViewTextBoxColumn
    Friend WithEvents selezionato As DataGridViewTextBoxColumn
    Friend WithEvents ArtConSerialeLotto As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents QtàMinimaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents QtàDisponibileDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CostoMedioDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents txtIDCategoria As TextBox
    Friend WithEvents dgArticolo As DataGridView
    Friend WithEvents txtPezzi As TextBox
    Friend WithEvents lblArtok As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo_ As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArtSostituito_ As DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie_ As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione_ As DataGridViewTextBoxColumn
    Friend WithEvents categoria_ As DataGridViewTextBoxColumn
    Friend WithEvents UM_ As DataGridViewTextBoxColumn
    Friend WithEvents IDCodiceIva_ As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitore_ As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitoreIvato_ As DataGridViewTextBoxColumn
    Friend WithEvents CostoMedio_ As DataGridViewTextBoxColumn
    Friend WithEvents QtàMinima_ As DataGridViewTextBoxColumn
    Friend WithEvents QtàDisponibile_ As DataGridViewTextBoxColumn
    Friend WithEvents Barcode_ As DataGridViewTextBoxColumn
    Friend WithEvents Assemblato_ As DataGridViewTextBoxColumn
    Friend WithEvents selezionato_ As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneNominativo As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents IDTipologiaArticolo As DataGridViewTextBoxColumn
    Friend WithEvents Label29 As Label
    Friend WithEvents lblNumArt As Label
    Friend WithEvents lblQta As Label
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents btnSeleziona As Button
    Friend WithEvents PanVisualizzaColonne As Panel
    Friend WithEvents LinkColonne As LinkLabel
End Class
