<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_TraceLottiSeriali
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_TraceLottiSeriali))
        Me.PanRicerche = New System.Windows.Forms.Panel()
        Me.btnApriDlgArticolo = New System.Windows.Forms.Button()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXFornitore = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opzFiltraCodArt = New System.Windows.Forms.RadioButton()
        Me.opzFiltraDescr = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFiltraPerCodArtDescr = New System.Windows.Forms.TextBox()
        Me.btnElencoSeriali = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.dgSerialiLotti = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.col_IDMovArticoli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_nomeImg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataProduzioneLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SerialeLottoPadre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDettMovimenti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Causale = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.col_CodProduzione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Caricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Scaricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDArtAssemblato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoMovimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTipologiaArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NumFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IdFornitoreRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFornitoreRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_AddChild = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanRicerche.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.dgSerialiLotti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanRicerche
        '
        Me.PanRicerche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanRicerche.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanRicerche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanRicerche.Controls.Add(Me.btnApriDlgArticolo)
        Me.PanRicerche.Controls.Add(Me.txtIDArticolo)
        Me.PanRicerche.Controls.Add(Me.Label101)
        Me.PanRicerche.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.PanRicerche.Controls.Add(Me.txtCercaXFornitore)
        Me.PanRicerche.Controls.Add(Me.Label4)
        Me.PanRicerche.Controls.Add(Me.Panel5)
        Me.PanRicerche.Controls.Add(Me.txtFiltraPerCodArtDescr)
        Me.PanRicerche.Controls.Add(Me.btnElencoSeriali)
        Me.PanRicerche.Controls.Add(Me.LinkLabel1)
        Me.PanRicerche.Controls.Add(Me.Label1)
        Me.PanRicerche.Controls.Add(Me.txtLottoSeriale)
        Me.PanRicerche.Location = New System.Drawing.Point(2, 3)
        Me.PanRicerche.Name = "PanRicerche"
        Me.PanRicerche.Size = New System.Drawing.Size(1080, 78)
        Me.PanRicerche.TabIndex = 501
        '
        'btnApriDlgArticolo
        '
        Me.btnApriDlgArticolo.BackColor = System.Drawing.Color.LightGray
        Me.btnApriDlgArticolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgArticolo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgArticolo.Location = New System.Drawing.Point(723, 25)
        Me.btnApriDlgArticolo.Name = "btnApriDlgArticolo"
        Me.btnApriDlgArticolo.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgArticolo.TabIndex = 912
        Me.btnApriDlgArticolo.Text = "v"
        Me.btnApriDlgArticolo.UseVisualStyleBackColor = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Location = New System.Drawing.Point(659, 2)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(46, 22)
        Me.txtIDArticolo.TabIndex = 911
        Me.txtIDArticolo.Visible = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(13, 47)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(230, 15)
        Me.Label101.TabIndex = 910
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(1034, 25)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 737
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        Me.btnApriDlgAnagrafica.Visible = False
        '
        'txtCercaXFornitore
        '
        Me.txtCercaXFornitore.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXFornitore.Location = New System.Drawing.Point(780, 25)
        Me.txtCercaXFornitore.Name = "txtCercaXFornitore"
        Me.txtCercaXFornitore.ReadOnly = True
        Me.txtCercaXFornitore.Size = New System.Drawing.Size(273, 22)
        Me.txtCercaXFornitore.TabIndex = 736
        Me.txtCercaXFornitore.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(780, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 13)
        Me.Label4.TabIndex = 735
        Me.Label4.Text = "Fornitore di riferimento"
        Me.Label4.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opzFiltraCodArt)
        Me.Panel5.Controls.Add(Me.opzFiltraDescr)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(330, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(308, 20)
        Me.Panel5.TabIndex = 734
        '
        'opzFiltraCodArt
        '
        Me.opzFiltraCodArt.AutoSize = True
        Me.opzFiltraCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzFiltraCodArt.Location = New System.Drawing.Point(197, 2)
        Me.opzFiltraCodArt.Name = "opzFiltraCodArt"
        Me.opzFiltraCodArt.Size = New System.Drawing.Size(92, 17)
        Me.opzFiltraCodArt.TabIndex = 2
        Me.opzFiltraCodArt.Text = "Cod. Articolo"
        Me.opzFiltraCodArt.UseVisualStyleBackColor = True
        '
        'opzFiltraDescr
        '
        Me.opzFiltraDescr.AutoSize = True
        Me.opzFiltraDescr.Checked = True
        Me.opzFiltraDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFiltraDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzFiltraDescr.Location = New System.Drawing.Point(89, 2)
        Me.opzFiltraDescr.Name = "opzFiltraDescr"
        Me.opzFiltraDescr.Size = New System.Drawing.Size(84, 17)
        Me.opzFiltraDescr.TabIndex = 3
        Me.opzFiltraDescr.TabStop = True
        Me.opzFiltraDescr.Text = "Descrizione"
        Me.opzFiltraDescr.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 686
        Me.Label2.Text = "Ricerca per"
        '
        'txtFiltraPerCodArtDescr
        '
        Me.txtFiltraPerCodArtDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtFiltraPerCodArtDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltraPerCodArtDescr.Location = New System.Drawing.Point(330, 25)
        Me.txtFiltraPerCodArtDescr.Name = "txtFiltraPerCodArtDescr"
        Me.txtFiltraPerCodArtDescr.Size = New System.Drawing.Size(412, 22)
        Me.txtFiltraPerCodArtDescr.TabIndex = 3
        '
        'btnElencoSeriali
        '
        Me.btnElencoSeriali.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoSeriali.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoSeriali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoSeriali.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoSeriali.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoSeriali.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoSeriali.Location = New System.Drawing.Point(247, 21)
        Me.btnElencoSeriali.Name = "btnElencoSeriali"
        Me.btnElencoSeriali.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoSeriali.TabIndex = 685
        Me.btnElencoSeriali.TabStop = False
        Me.btnElencoSeriali.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkLabel1.Location = New System.Drawing.Point(194, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabel1.TabIndex = 586
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Annulla"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(15, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 584
        Me.Label1.Text = "Num Lotto \ Seriale"
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtLottoSeriale.Location = New System.Drawing.Point(13, 25)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(230, 22)
        Me.txtLottoSeriale.TabIndex = 1
        '
        'dgSerialiLotti
        '
        Me.dgSerialiLotti.AllowUserToAddRows = False
        Me.dgSerialiLotti.AllowUserToDeleteRows = False
        Me.dgSerialiLotti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSerialiLotti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgSerialiLotti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgSerialiLotti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSerialiLotti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDMovArticoli, Me.col_IDArticolo, Me.col_nomeImg, Me.col_SerialeLotto, Me.col_Scadenza, Me.col_DataProduzioneLotto, Me.col_SerialeLottoPadre, Me.col_CodiceArticolo, Me.col_Descrizione, Me.col_DataOperazione, Me.colDettMovimenti, Me.col_Causale, Me.col_CodProduzione, Me.col_Caricato, Me.col_Scaricato, Me.col_IDDocumento, Me.col_IDTipoDoc, Me.col_IDArtAssemblato, Me.col_TipoMovimento, Me.col_IDTipologiaArticolo, Me.col_DataFattFornitore, Me.col_NumFattFornitore, Me.col_IdFornitoreRiferimento, Me.colNominativo, Me.col_NomeFornitoreRiferimento, Me.col_AddChild})
        Me.dgSerialiLotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgSerialiLotti.Location = New System.Drawing.Point(2, 84)
        Me.dgSerialiLotti.MultiSelect = False
        Me.dgSerialiLotti.Name = "dgSerialiLotti"
        Me.dgSerialiLotti.ReadOnly = True
        Me.dgSerialiLotti.RowHeadersVisible = False
        Me.dgSerialiLotti.RowHeadersWidth = 4
        Me.dgSerialiLotti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgSerialiLotti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.DarkBlue
        Me.dgSerialiLotti.RowTemplate.Height = 25
        Me.dgSerialiLotti.Size = New System.Drawing.Size(1080, 538)
        Me.dgSerialiLotti.TabIndex = 463
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Cancel_Button)
        Me.Panel2.Controls.Add(Me.btnStampa)
        Me.Panel2.Location = New System.Drawing.Point(2, 625)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1080, 52)
        Me.Panel2.TabIndex = 503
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
        Me.Cancel_Button.Location = New System.Drawing.Point(963, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 764
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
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
        Me.btnStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(853, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnStampa.TabIndex = 765
        Me.btnStampa.TabStop = False
        Me.btnStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodiceArticolo"
        DataGridViewCellStyle12.Format = "d"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cod. Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descrizione"
        DataGridViewCellStyle13.Format = "d"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "categoria"
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn5.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "UM"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "SerialeLotto"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn7.HeaderText = "Seriale / Lotto"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Giacenza"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Format = "N1"
        DataGridViewCellStyle17.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn8.HeaderText = "Movimento"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Causale"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Causale"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Scadenza"
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle18.Format = "d"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn10.HeaderText = "Scadenza"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 85
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "DataProduzioneLotto"
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Produzione"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 85
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "NomeFornitoreRiferimento"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn12.HeaderText = "Fornitore Di Riferimento"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 160
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "SerialeLottoPadre"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn13.HeaderText = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle22.Format = "d"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Operazione"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 85
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "IDTipologiaArticolo"
        DataGridViewCellStyle23.Format = "d"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn15.HeaderText = "IDTipologiaArticolo"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "DataFattFornitore"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Doc. Fornitore"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "NumFattFornitore"
        Me.DataGridViewTextBoxColumn17.HeaderText = "N. Doc. Fornitore"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Seriale / Lotto Padre"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn19.HeaderText = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Nome Fornitore Riferimento"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "DataProduzioneLotto"
        DataGridViewCellStyle24.Format = "d"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Produzione Lotto"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "CodProduzione"
        DataGridViewCellStyle25.Format = "d"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn22.HeaderText = "Cod.Produzione"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "CodProduzione"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Cod.Produzione"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "AddChild"
        DataGridViewCellStyle26.NullValue = "-1"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn24.HeaderText = "AddChild"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "AddChild"
        Me.DataGridViewTextBoxColumn25.HeaderText = "AddChild"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'col_IDMovArticoli
        '
        Me.col_IDMovArticoli.DataPropertyName = "IDMovArticoli"
        Me.col_IDMovArticoli.HeaderText = "IDMovArticoli"
        Me.col_IDMovArticoli.Name = "col_IDMovArticoli"
        Me.col_IDMovArticoli.ReadOnly = True
        Me.col_IDMovArticoli.Visible = False
        '
        'col_IDArticolo
        '
        Me.col_IDArticolo.DataPropertyName = "IDArticolo"
        Me.col_IDArticolo.HeaderText = "IDArticolo"
        Me.col_IDArticolo.Name = "col_IDArticolo"
        Me.col_IDArticolo.ReadOnly = True
        Me.col_IDArticolo.Visible = False
        '
        'col_nomeImg
        '
        Me.col_nomeImg.DataPropertyName = "nomeImg"
        Me.col_nomeImg.HeaderText = "Nome immagine"
        Me.col_nomeImg.Name = "col_nomeImg"
        Me.col_nomeImg.ReadOnly = True
        Me.col_nomeImg.Visible = False
        Me.col_nomeImg.Width = 60
        '
        'col_SerialeLotto
        '
        Me.col_SerialeLotto.DataPropertyName = "SerialeLotto"
        Me.col_SerialeLotto.HeaderText = "Seriale / Lotto"
        Me.col_SerialeLotto.Name = "col_SerialeLotto"
        Me.col_SerialeLotto.ReadOnly = True
        Me.col_SerialeLotto.Width = 120
        '
        'col_Scadenza
        '
        Me.col_Scadenza.DataPropertyName = "Scadenza"
        DataGridViewCellStyle27.Format = "d"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.col_Scadenza.DefaultCellStyle = DataGridViewCellStyle27
        Me.col_Scadenza.HeaderText = "Scadenza"
        Me.col_Scadenza.Name = "col_Scadenza"
        Me.col_Scadenza.ReadOnly = True
        Me.col_Scadenza.Width = 80
        '
        'col_DataProduzioneLotto
        '
        Me.col_DataProduzioneLotto.DataPropertyName = "DataProduzioneLotto"
        DataGridViewCellStyle28.Format = "d"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.col_DataProduzioneLotto.DefaultCellStyle = DataGridViewCellStyle28
        Me.col_DataProduzioneLotto.HeaderText = "Data Produzione Lotto"
        Me.col_DataProduzioneLotto.Name = "col_DataProduzioneLotto"
        Me.col_DataProduzioneLotto.ReadOnly = True
        '
        'col_SerialeLottoPadre
        '
        Me.col_SerialeLottoPadre.DataPropertyName = "SerialeLottoPadre"
        Me.col_SerialeLottoPadre.HeaderText = "Seriale / Lotto Padre"
        Me.col_SerialeLottoPadre.Name = "col_SerialeLottoPadre"
        Me.col_SerialeLottoPadre.ReadOnly = True
        '
        'col_CodiceArticolo
        '
        Me.col_CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.col_CodiceArticolo.HeaderText = "Cod. Articolo"
        Me.col_CodiceArticolo.Name = "col_CodiceArticolo"
        Me.col_CodiceArticolo.ReadOnly = True
        Me.col_CodiceArticolo.Width = 80
        '
        'col_Descrizione
        '
        Me.col_Descrizione.DataPropertyName = "Descrizione"
        Me.col_Descrizione.HeaderText = "Descrizione"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.ReadOnly = True
        Me.col_Descrizione.Width = 200
        '
        'col_DataOperazione
        '
        Me.col_DataOperazione.DataPropertyName = "DataOperazione"
        DataGridViewCellStyle29.Format = "d"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.col_DataOperazione.DefaultCellStyle = DataGridViewCellStyle29
        Me.col_DataOperazione.HeaderText = "Data Operazione"
        Me.col_DataOperazione.Name = "col_DataOperazione"
        Me.col_DataOperazione.ReadOnly = True
        Me.col_DataOperazione.Width = 80
        '
        'colDettMovimenti
        '
        Me.colDettMovimenti.DataPropertyName = "DettMovimenti"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.colDettMovimenti.DefaultCellStyle = DataGridViewCellStyle30
        Me.colDettMovimenti.HeaderText = ""
        Me.colDettMovimenti.Name = "colDettMovimenti"
        Me.colDettMovimenti.ReadOnly = True
        Me.colDettMovimenti.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDettMovimenti.Width = 60
        '
        'col_Causale
        '
        Me.col_Causale.DataPropertyName = "Causale"
        Me.col_Causale.HeaderText = "Causale"
        Me.col_Causale.LinkColor = System.Drawing.Color.Blue
        Me.col_Causale.Name = "col_Causale"
        Me.col_Causale.ReadOnly = True
        Me.col_Causale.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Causale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Causale.Width = 450
        '
        'col_CodProduzione
        '
        Me.col_CodProduzione.DataPropertyName = "CodProduzione"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_CodProduzione.DefaultCellStyle = DataGridViewCellStyle31
        Me.col_CodProduzione.HeaderText = "Cod. Produzione"
        Me.col_CodProduzione.Name = "col_CodProduzione"
        Me.col_CodProduzione.ReadOnly = True
        Me.col_CodProduzione.Width = 70
        '
        'col_Caricato
        '
        Me.col_Caricato.DataPropertyName = "Caricato"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle32.NullValue = "0"
        Me.col_Caricato.DefaultCellStyle = DataGridViewCellStyle32
        Me.col_Caricato.HeaderText = "Caricato"
        Me.col_Caricato.Name = "col_Caricato"
        Me.col_Caricato.ReadOnly = True
        Me.col_Caricato.Width = 60
        '
        'col_Scaricato
        '
        Me.col_Scaricato.DataPropertyName = "Scaricato"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle10.NullValue = "0"
        Me.col_Scaricato.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_Scaricato.HeaderText = "Scaricato"
        Me.col_Scaricato.Name = "col_Scaricato"
        Me.col_Scaricato.ReadOnly = True
        Me.col_Scaricato.Width = 60
        '
        'col_IDDocumento
        '
        Me.col_IDDocumento.DataPropertyName = "IDDocumento"
        Me.col_IDDocumento.HeaderText = "IDDocumento"
        Me.col_IDDocumento.Name = "col_IDDocumento"
        Me.col_IDDocumento.ReadOnly = True
        Me.col_IDDocumento.Visible = False
        '
        'col_IDTipoDoc
        '
        Me.col_IDTipoDoc.DataPropertyName = "IDTipoDoc"
        Me.col_IDTipoDoc.HeaderText = "IDTipoDoc"
        Me.col_IDTipoDoc.Name = "col_IDTipoDoc"
        Me.col_IDTipoDoc.ReadOnly = True
        Me.col_IDTipoDoc.Visible = False
        '
        'col_IDArtAssemblato
        '
        Me.col_IDArtAssemblato.DataPropertyName = "IDArtAssemblato"
        Me.col_IDArtAssemblato.HeaderText = "IDArtAssemblato"
        Me.col_IDArtAssemblato.Name = "col_IDArtAssemblato"
        Me.col_IDArtAssemblato.ReadOnly = True
        Me.col_IDArtAssemblato.Visible = False
        '
        'col_TipoMovimento
        '
        Me.col_TipoMovimento.DataPropertyName = "TipoMovimento"
        Me.col_TipoMovimento.HeaderText = "TipoMovimento"
        Me.col_TipoMovimento.Name = "col_TipoMovimento"
        Me.col_TipoMovimento.ReadOnly = True
        Me.col_TipoMovimento.Visible = False
        '
        'col_IDTipologiaArticolo
        '
        Me.col_IDTipologiaArticolo.DataPropertyName = "IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.HeaderText = "IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.Name = "col_IDTipologiaArticolo"
        Me.col_IDTipologiaArticolo.ReadOnly = True
        Me.col_IDTipologiaArticolo.Visible = False
        '
        'col_DataFattFornitore
        '
        Me.col_DataFattFornitore.DataPropertyName = "DataFattFornitore"
        Me.col_DataFattFornitore.HeaderText = "Data Doc. Fornitore"
        Me.col_DataFattFornitore.Name = "col_DataFattFornitore"
        Me.col_DataFattFornitore.ReadOnly = True
        Me.col_DataFattFornitore.Visible = False
        Me.col_DataFattFornitore.Width = 80
        '
        'col_NumFattFornitore
        '
        Me.col_NumFattFornitore.DataPropertyName = "NumFattFornitore"
        Me.col_NumFattFornitore.HeaderText = "N. Doc. Fornitore"
        Me.col_NumFattFornitore.Name = "col_NumFattFornitore"
        Me.col_NumFattFornitore.ReadOnly = True
        Me.col_NumFattFornitore.Visible = False
        Me.col_NumFattFornitore.Width = 80
        '
        'col_IdFornitoreRiferimento
        '
        Me.col_IdFornitoreRiferimento.DataPropertyName = "IdFornitoreRiferimento"
        Me.col_IdFornitoreRiferimento.HeaderText = "IdFornitoreRiferimento"
        Me.col_IdFornitoreRiferimento.Name = "col_IdFornitoreRiferimento"
        Me.col_IdFornitoreRiferimento.ReadOnly = True
        Me.col_IdFornitoreRiferimento.Visible = False
        '
        'colNominativo
        '
        Me.colNominativo.DataPropertyName = "RagSociale_DescNominativo"
        Me.colNominativo.HeaderText = "Nominativo"
        Me.colNominativo.Name = "colNominativo"
        Me.colNominativo.ReadOnly = True
        Me.colNominativo.Width = 250
        '
        'col_NomeFornitoreRiferimento
        '
        Me.col_NomeFornitoreRiferimento.DataPropertyName = "NomeFornitoreRiferimento"
        Me.col_NomeFornitoreRiferimento.HeaderText = "Nome Fornitore Riferimento"
        Me.col_NomeFornitoreRiferimento.Name = "col_NomeFornitoreRiferimento"
        Me.col_NomeFornitoreRiferimento.ReadOnly = True
        Me.col_NomeFornitoreRiferimento.Width = 200
        '
        'col_AddChild
        '
        Me.col_AddChild.DataPropertyName = "AddChild"
        Me.col_AddChild.HeaderText = "AddChild"
        Me.col_AddChild.Name = "col_AddChild"
        Me.col_AddChild.ReadOnly = True
        Me.col_AddChild.Visible = False
        Me.col_AddChild.Width = 80
        '
        'Form_TraceLottiSeriali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 681)
        Me.Controls.Add(Me.dgSerialiLotti)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanRicerche)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_TraceLottiSeriali"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tracciabilità numeri seriali/lotto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanRicerche.ResumeLayout(False)
        Me.PanRicerche.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dgSerialiLotti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanRicerche As System.Windows.Forms.Panel
    Friend WithEvents txtLottoSeriale As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgSerialiLotti As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnElencoSeriali As System.Windows.Forms.Button
    Friend WithEvents txtFiltraPerCodArtDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents opzFiltraCodArt As System.Windows.Forms.RadioButton
    Friend WithEvents opzFiltraDescr As System.Windows.Forms.RadioButton
    Friend WithEvents btnApriDlgAnagrafica As System.Windows.Forms.Button
    Friend WithEvents txtCercaXFornitore As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtIDArticolo As System.Windows.Forms.TextBox
    Friend WithEvents btnApriDlgArticolo As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDMovArticoli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_nomeImg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SerialeLotto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Scadenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataProduzioneLotto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SerialeLottoPadre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CodiceArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataOperazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDettMovimenti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Causale As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents col_CodProduzione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Caricato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Scaricato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDArtAssemblato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TipoMovimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDTipologiaArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataFattFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NumFattFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IdFornitoreRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NomeFornitoreRiferimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_AddChild As DataGridViewTextBoxColumn
End Class
