<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElencoEticPerStampa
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElencoEticPerStampa))
        Me.dgArtPerEtichetta = New System.Windows.Forms.DataGridView()
        Me.col_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStampa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_NEtichette = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Elimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colIDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.delFiltroColore = New System.Windows.Forms.LinkLabel()
        Me.txtFiltroColore = New System.Windows.Forms.TextBox()
        Me.txtFiltroTaglia = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkSelezDesel = New System.Windows.Forms.CheckBox()
        Me.delFiltroBarcode = New System.Windows.Forms.LinkLabel()
        Me.delFiltroTaglia = New System.Windows.Forms.LinkLabel()
        Me.txtFiltroBarcode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDescrTaglia = New System.Windows.Forms.Label()
        Me.lblDescrArticolo = New System.Windows.Forms.Label()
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
        CType(Me.dgArtPerEtichetta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgArtPerEtichetta
        '
        Me.dgArtPerEtichetta.AllowUserToAddRows = False
        Me.dgArtPerEtichetta.AllowUserToDeleteRows = False
        Me.dgArtPerEtichetta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.dgArtPerEtichetta.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgArtPerEtichetta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArtPerEtichetta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_ID, Me.col_IDArticolo, Me.colStampa, Me.col_NEtichette, Me.colTaglia, Me.colColore, Me.col_barcode, Me.col_CodArt, Me.col_Descrizione, Me.col_prezzo, Me.col_Elimina, Me.colIDTaglia, Me.colIDColore})
        Me.dgArtPerEtichetta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgArtPerEtichetta.GridColor = System.Drawing.Color.Gainsboro
        Me.dgArtPerEtichetta.Location = New System.Drawing.Point(5, 77)
        Me.dgArtPerEtichetta.MultiSelect = False
        Me.dgArtPerEtichetta.Name = "dgArtPerEtichetta"
        Me.dgArtPerEtichetta.RowHeadersWidth = 20
        Me.dgArtPerEtichetta.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgArtPerEtichetta.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgArtPerEtichetta.Size = New System.Drawing.Size(874, 496)
        Me.dgArtPerEtichetta.TabIndex = 1
        '
        'col_ID
        '
        Me.col_ID.DataPropertyName = "ID"
        Me.col_ID.HeaderText = "ID"
        Me.col_ID.Name = "col_ID"
        Me.col_ID.ReadOnly = True
        Me.col_ID.Visible = False
        Me.col_ID.Width = 40
        '
        'col_IDArticolo
        '
        Me.col_IDArticolo.DataPropertyName = "IDArticolo"
        Me.col_IDArticolo.HeaderText = "IDArticolo"
        Me.col_IDArticolo.Name = "col_IDArticolo"
        Me.col_IDArticolo.ReadOnly = True
        Me.col_IDArticolo.Visible = False
        Me.col_IDArticolo.Width = 70
        '
        'colStampa
        '
        Me.colStampa.DataPropertyName = "SelezionatoPerStampa"
        Me.colStampa.FalseValue = ""
        Me.colStampa.HeaderText = "Stampa"
        Me.colStampa.MinimumWidth = 50
        Me.colStampa.Name = "colStampa"
        Me.colStampa.ReadOnly = True
        Me.colStampa.TrueValue = ""
        Me.colStampa.Width = 50
        '
        'col_NEtichette
        '
        Me.col_NEtichette.DataPropertyName = "nEticDaStampare"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        Me.col_NEtichette.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_NEtichette.HeaderText = "Numero Etichette"
        Me.col_NEtichette.MinimumWidth = 60
        Me.col_NEtichette.Name = "col_NEtichette"
        Me.col_NEtichette.Width = 60
        '
        'colTaglia
        '
        Me.colTaglia.DataPropertyName = "Taglia"
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.colTaglia.DefaultCellStyle = DataGridViewCellStyle14
        Me.colTaglia.HeaderText = "Taglia"
        Me.colTaglia.Name = "colTaglia"
        Me.colTaglia.ReadOnly = True
        Me.colTaglia.Width = 120
        '
        'colColore
        '
        Me.colColore.DataPropertyName = "Colore"
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.colColore.DefaultCellStyle = DataGridViewCellStyle8
        Me.colColore.HeaderText = "Colore"
        Me.colColore.Name = "colColore"
        Me.colColore.ReadOnly = True
        Me.colColore.Width = 120
        '
        'col_barcode
        '
        Me.col_barcode.DataPropertyName = "Barcode"
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.col_barcode.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_barcode.HeaderText = "barcode"
        Me.col_barcode.Name = "col_barcode"
        Me.col_barcode.ReadOnly = True
        '
        'col_CodArt
        '
        Me.col_CodArt.DataPropertyName = "CodiceArticolo"
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.col_CodArt.DefaultCellStyle = DataGridViewCellStyle39
        Me.col_CodArt.HeaderText = "Cod.Art."
        Me.col_CodArt.Name = "col_CodArt"
        Me.col_CodArt.ReadOnly = True
        '
        'col_Descrizione
        '
        Me.col_Descrizione.DataPropertyName = "Descrizione"
        Me.col_Descrizione.HeaderText = "Descrizione"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.Width = 200
        '
        'col_prezzo
        '
        Me.col_prezzo.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = "0"
        Me.col_prezzo.DefaultCellStyle = DataGridViewCellStyle40
        Me.col_prezzo.HeaderText = "Prezzo Listino Ivato"
        Me.col_prezzo.Name = "col_prezzo"
        '
        'col_Elimina
        '
        Me.col_Elimina.HeaderText = "Elimina"
        Me.col_Elimina.Image = My.Resources.Resources.img_del_in_dg
        Me.col_Elimina.MinimumWidth = 50
        Me.col_Elimina.Name = "col_Elimina"
        Me.col_Elimina.ReadOnly = True
        Me.col_Elimina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Elimina.ToolTipText = "Elimina"
        Me.col_Elimina.Visible = False
        Me.col_Elimina.Width = 50
        '
        'colIDTaglia
        '
        Me.colIDTaglia.DataPropertyName = "IDTaglia"
        Me.colIDTaglia.HeaderText = "IDTaglia"
        Me.colIDTaglia.Name = "colIDTaglia"
        Me.colIDTaglia.Visible = False
        '
        'colIDColore
        '
        Me.colIDColore.DataPropertyName = "IDColore"
        Me.colIDColore.HeaderText = "IDColore"
        Me.colIDColore.Name = "colIDColore"
        Me.colIDColore.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Elimina"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.img_del_in_dg
        Me.DataGridViewImageColumn1.MinimumWidth = 50
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.ToolTipText = "Elimina"
        Me.DataGridViewImageColumn1.Visible = False
        Me.DataGridViewImageColumn1.Width = 50
        '
        'delFiltroColore
        '
        Me.delFiltroColore.AutoSize = True
        Me.delFiltroColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltroColore.LinkColor = System.Drawing.Color.Yellow
        Me.delFiltroColore.Location = New System.Drawing.Point(138, 3)
        Me.delFiltroColore.Name = "delFiltroColore"
        Me.delFiltroColore.Size = New System.Drawing.Size(80, 13)
        Me.delFiltroColore.TabIndex = 721
        Me.delFiltroColore.TabStop = True
        Me.delFiltroColore.Text = "Cancella Filtro"
        '
        'txtFiltroColore
        '
        Me.txtFiltroColore.AcceptsReturn = True
        Me.txtFiltroColore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroColore.Location = New System.Drawing.Point(5, 21)
        Me.txtFiltroColore.Name = "txtFiltroColore"
        Me.txtFiltroColore.Size = New System.Drawing.Size(212, 22)
        Me.txtFiltroColore.TabIndex = 720
        '
        'txtFiltroTaglia
        '
        Me.txtFiltroTaglia.AcceptsReturn = True
        Me.txtFiltroTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroTaglia.Location = New System.Drawing.Point(255, 21)
        Me.txtFiltroTaglia.Name = "txtFiltroTaglia"
        Me.txtFiltroTaglia.Size = New System.Drawing.Size(205, 22)
        Me.txtFiltroTaglia.TabIndex = 723
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkSelezDesel)
        Me.Panel2.Controls.Add(Me.delFiltroBarcode)
        Me.Panel2.Controls.Add(Me.delFiltroTaglia)
        Me.Panel2.Controls.Add(Me.txtFiltroBarcode)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblDescrTaglia)
        Me.Panel2.Controls.Add(Me.txtFiltroTaglia)
        Me.Panel2.Controls.Add(Me.lblDescrArticolo)
        Me.Panel2.Controls.Add(Me.txtFiltroColore)
        Me.Panel2.Controls.Add(Me.delFiltroColore)
        Me.Panel2.Location = New System.Drawing.Point(5, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(874, 68)
        Me.Panel2.TabIndex = 725
        '
        'chkSelezDesel
        '
        Me.chkSelezDesel.AutoSize = True
        Me.chkSelezDesel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSelezDesel.ForeColor = System.Drawing.Color.White
        Me.chkSelezDesel.Location = New System.Drawing.Point(4, 49)
        Me.chkSelezDesel.Name = "chkSelezDesel"
        Me.chkSelezDesel.Size = New System.Drawing.Size(172, 17)
        Me.chkSelezDesel.TabIndex = 727
        Me.chkSelezDesel.Text = "Seleziona / Deseleziona tutti"
        Me.chkSelezDesel.UseVisualStyleBackColor = True
        '
        'delFiltroBarcode
        '
        Me.delFiltroBarcode.AutoSize = True
        Me.delFiltroBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltroBarcode.LinkColor = System.Drawing.Color.Yellow
        Me.delFiltroBarcode.Location = New System.Drawing.Point(622, 3)
        Me.delFiltroBarcode.Name = "delFiltroBarcode"
        Me.delFiltroBarcode.Size = New System.Drawing.Size(80, 13)
        Me.delFiltroBarcode.TabIndex = 726
        Me.delFiltroBarcode.TabStop = True
        Me.delFiltroBarcode.Text = "Cancella Filtro"
        '
        'delFiltroTaglia
        '
        Me.delFiltroTaglia.AutoSize = True
        Me.delFiltroTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.delFiltroTaglia.LinkColor = System.Drawing.Color.Yellow
        Me.delFiltroTaglia.Location = New System.Drawing.Point(380, 3)
        Me.delFiltroTaglia.Name = "delFiltroTaglia"
        Me.delFiltroTaglia.Size = New System.Drawing.Size(80, 13)
        Me.delFiltroTaglia.TabIndex = 725
        Me.delFiltroTaglia.TabStop = True
        Me.delFiltroTaglia.Text = "Cancella Filtro"
        '
        'txtFiltroBarcode
        '
        Me.txtFiltroBarcode.AcceptsReturn = True
        Me.txtFiltroBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltroBarcode.Location = New System.Drawing.Point(497, 21)
        Me.txtFiltroBarcode.Name = "txtFiltroBarcode"
        Me.txtFiltroBarcode.Size = New System.Drawing.Size(205, 22)
        Me.txtFiltroBarcode.TabIndex = 724
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(502, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 671
        Me.Label3.Text = "Filtro Barcode"
        '
        'lblDescrTaglia
        '
        Me.lblDescrTaglia.AutoSize = True
        Me.lblDescrTaglia.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblDescrTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblDescrTaglia.ForeColor = System.Drawing.Color.White
        Me.lblDescrTaglia.Location = New System.Drawing.Point(252, 3)
        Me.lblDescrTaglia.Name = "lblDescrTaglia"
        Me.lblDescrTaglia.Size = New System.Drawing.Size(67, 13)
        Me.lblDescrTaglia.TabIndex = 670
        Me.lblDescrTaglia.Text = "Filtro Taglia:"
        '
        'lblDescrArticolo
        '
        Me.lblDescrArticolo.AutoSize = True
        Me.lblDescrArticolo.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrArticolo.ForeColor = System.Drawing.Color.White
        Me.lblDescrArticolo.Location = New System.Drawing.Point(7, 3)
        Me.lblDescrArticolo.Name = "lblDescrArticolo"
        Me.lblDescrArticolo.Size = New System.Drawing.Size(69, 15)
        Me.lblDescrArticolo.TabIndex = 580
        Me.lblDescrArticolo.Text = "Filtro Colore"
        Me.lblDescrArticolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "nEticDaStampare"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn3.HeaderText = "Numero Etichette"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "CodiceArticolo"
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cod.Art."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Descrizione"
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Barcode"
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn6.HeaderText = "barcode"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "PrezzoUnitario"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn7.HeaderText = "Prezzo Listino Ivato"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Taglia"
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn8.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Colore"
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn9.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "IDTaglia"
        Me.DataGridViewTextBoxColumn10.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDColore"
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDColore"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'ElencoEticPerStampa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(882, 576)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgArtPerEtichetta)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElencoEticPerStampa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Etichette per stampa"
        CType(Me.dgArtPerEtichetta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgArtPerEtichetta As DataGridView
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents delFiltroColore As LinkLabel
    Friend WithEvents txtFiltroColore As TextBox
    Friend WithEvents txtFiltroTaglia As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblDescrTaglia As Label
    Friend WithEvents lblDescrArticolo As Label
    Friend WithEvents delFiltroBarcode As LinkLabel
    Friend WithEvents delFiltroTaglia As LinkLabel
    Friend WithEvents txtFiltroBarcode As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkSelezDesel As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents col_ID As DataGridViewTextBoxColumn
    Friend WithEvents col_IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents colStampa As DataGridViewCheckBoxColumn
    Friend WithEvents col_NEtichette As DataGridViewTextBoxColumn
    Friend WithEvents colTaglia As DataGridViewTextBoxColumn
    Friend WithEvents colColore As DataGridViewTextBoxColumn
    Friend WithEvents col_barcode As DataGridViewTextBoxColumn
    Friend WithEvents col_CodArt As DataGridViewTextBoxColumn
    Friend WithEvents col_Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents col_prezzo As DataGridViewTextBoxColumn
    Friend WithEvents col_Elimina As DataGridViewImageColumn
    Friend WithEvents colIDTaglia As DataGridViewTextBoxColumn
    Friend WithEvents colIDColore As DataGridViewTextBoxColumn
End Class
