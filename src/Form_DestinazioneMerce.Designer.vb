<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_DestinazioneMerce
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_DestinazioneMerce))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTelefono2 = New System.Windows.Forms.TextBox()
        Me.txtNazione = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbTipoDestinazione = New System.Windows.Forms.ComboBox()
        Me.txtTelefono1 = New System.Windows.Forms.TextBox()
        Me.txtCittà = New System.Windows.Forms.TextBox()
        Me.dgGrid = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDenominazione = New System.Windows.Forms.TextBox()
        Me.lblIDCliente = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtProvincia = New System.Windows.Forms.TextBox()
        Me.txtCap = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCodNominativo = New System.Windows.Forms.TextBox()
        Me.btnElencoComuni = New System.Windows.Forms.Button()
        Me.btnStato = New System.Windows.Forms.Button()
        Me.btnTipoDest = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDestinazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SocietàCL2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Indirizzo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Città2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Provincia2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CAP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nazione2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDestinazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodNominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(390, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 696
        Me.Label11.Text = "Fax"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.AcceptsReturn = True
        Me.txtTelefono2.AcceptsTab = True
        Me.txtTelefono2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTelefono2.Location = New System.Drawing.Point(193, 157)
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(184, 22)
        Me.txtTelefono2.TabIndex = 6
        '
        'txtNazione
        '
        Me.txtNazione.AcceptsReturn = True
        Me.txtNazione.AcceptsTab = True
        Me.txtNazione.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNazione.Location = New System.Drawing.Point(12, 201)
        Me.txtNazione.Name = "txtNazione"
        Me.txtNazione.Size = New System.Drawing.Size(327, 22)
        Me.txtNazione.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(390, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Tipo Destinazione *"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(199, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 694
        Me.Label10.Text = "Telefono 2"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label39.Location = New System.Drawing.Point(15, 186)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(86, 13)
        Me.Label39.TabIndex = 433
        Me.Label39.Text = "Nazione / Stato"
        '
        'txtFax
        '
        Me.txtFax.AcceptsReturn = True
        Me.txtFax.AcceptsTab = True
        Me.txtFax.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFax.Location = New System.Drawing.Point(387, 157)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(173, 22)
        Me.txtFax.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(15, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 693
        Me.Label8.Text = "Telefono"
        '
        'cmbTipoDestinazione
        '
        Me.cmbTipoDestinazione.DisplayMember = "TipoDestinazione"
        Me.cmbTipoDestinazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoDestinazione.FormattingEnabled = True
        Me.cmbTipoDestinazione.Location = New System.Drawing.Point(387, 69)
        Me.cmbTipoDestinazione.Name = "cmbTipoDestinazione"
        Me.cmbTipoDestinazione.Size = New System.Drawing.Size(136, 21)
        Me.cmbTipoDestinazione.TabIndex = 9
        Me.cmbTipoDestinazione.ValueMember = "IDTipoDestinazione"
        '
        'txtTelefono1
        '
        Me.txtTelefono1.AcceptsReturn = True
        Me.txtTelefono1.AcceptsTab = True
        Me.txtTelefono1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTelefono1.Location = New System.Drawing.Point(12, 157)
        Me.txtTelefono1.Name = "txtTelefono1"
        Me.txtTelefono1.Size = New System.Drawing.Size(170, 22)
        Me.txtTelefono1.TabIndex = 5
        '
        'txtCittà
        '
        Me.txtCittà.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCittà.Location = New System.Drawing.Point(12, 113)
        Me.txtCittà.Name = "txtCittà"
        Me.txtCittà.Size = New System.Drawing.Size(327, 22)
        Me.txtCittà.TabIndex = 2
        '
        'dgGrid
        '
        Me.dgGrid.AllowUserToAddRows = False
        Me.dgGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDestinazione, Me.IDAnagrafica, Me.SocietàCL2, Me.Indirizzo2, Me.Città2, Me.Provincia2, Me.CAP2, Me.Nazione2, Me.TipoDestinazione, Me.CodNominativo})
        Me.dgGrid.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgGrid.Location = New System.Drawing.Point(4, 2)
        Me.dgGrid.MultiSelect = False
        Me.dgGrid.Name = "dgGrid"
        Me.dgGrid.ReadOnly = True
        Me.dgGrid.RowHeadersVisible = False
        Me.dgGrid.RowHeadersWidth = 4
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgGrid.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgGrid.RowTemplate.Height = 20
        Me.dgGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgGrid.Size = New System.Drawing.Size(415, 304)
        Me.dgGrid.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(15, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 428
        Me.Label6.Text = "Denominazione *"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDenominazione
        '
        Me.txtDenominazione.BackColor = System.Drawing.Color.White
        Me.txtDenominazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDenominazione.Location = New System.Drawing.Point(12, 25)
        Me.txtDenominazione.Name = "txtDenominazione"
        Me.txtDenominazione.Size = New System.Drawing.Size(548, 22)
        Me.txtDenominazione.TabIndex = 0
        '
        'lblIDCliente
        '
        Me.lblIDCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIDCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblIDCliente.Location = New System.Drawing.Point(470, 4)
        Me.lblIDCliente.Name = "lblIDCliente"
        Me.lblIDCliente.Size = New System.Drawing.Size(59, 19)
        Me.lblIDCliente.TabIndex = 426
        Me.lblIDCliente.Text = "IDAnagrafica"
        Me.lblIDCliente.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(481, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "CAP"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(390, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Provincia"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtProvincia.Location = New System.Drawing.Point(387, 113)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(76, 22)
        Me.txtProvincia.TabIndex = 3
        '
        'txtCap
        '
        Me.txtCap.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCap.Location = New System.Drawing.Point(480, 113)
        Me.txtCap.Name = "txtCap"
        Me.txtCap.Size = New System.Drawing.Size(80, 22)
        Me.txtCap.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(15, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Città"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(15, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Indirizzo *"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIndirizzo.Location = New System.Drawing.Point(12, 69)
        Me.txtIndirizzo.MaxLength = 100
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(365, 22)
        Me.txtIndirizzo.TabIndex = 1
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(12, 245)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(62, 22)
        Me.txtID.TabIndex = 132
        Me.txtID.TabStop = False
        Me.txtID.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(9, 270)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(224, 20)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "* = campi obbligatori"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtCodNominativo)
        Me.Panel1.Controls.Add(Me.btnElencoComuni)
        Me.Panel1.Controls.Add(Me.btnStato)
        Me.Panel1.Controls.Add(Me.btnTipoDest)
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtDenominazione)
        Me.Panel1.Controls.Add(Me.lblIDCliente)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtCittà)
        Me.Panel1.Controls.Add(Me.txtTelefono2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbTipoDestinazione)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtNazione)
        Me.Panel1.Controls.Add(Me.txtTelefono1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtProvincia)
        Me.Panel1.Controls.Add(Me.txtIndirizzo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.txtCap)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtFax)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(424, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(573, 304)
        Me.Panel1.TabIndex = 697
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(390, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 13)
        Me.Label9.TabIndex = 726
        Me.Label9.Text = "Cod. Nominativo"
        '
        'txtCodNominativo
        '
        Me.txtCodNominativo.AcceptsReturn = True
        Me.txtCodNominativo.AcceptsTab = True
        Me.txtCodNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodNominativo.Location = New System.Drawing.Point(387, 203)
        Me.txtCodNominativo.Name = "txtCodNominativo"
        Me.txtCodNominativo.Size = New System.Drawing.Size(173, 22)
        Me.txtCodNominativo.TabIndex = 725
        '
        'btnElencoComuni
        '
        Me.btnElencoComuni.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoComuni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoComuni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoComuni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoComuni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoComuni.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoComuni.Location = New System.Drawing.Point(347, 107)
        Me.btnElencoComuni.Name = "btnElencoComuni"
        Me.btnElencoComuni.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoComuni.TabIndex = 724
        Me.btnElencoComuni.TabStop = False
        Me.btnElencoComuni.UseVisualStyleBackColor = False
        '
        'btnStato
        '
        Me.btnStato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStato.Image = My.Resources.Resources.w10_search_25px
        Me.btnStato.Location = New System.Drawing.Point(347, 195)
        Me.btnStato.Name = "btnStato"
        Me.btnStato.Size = New System.Drawing.Size(30, 30)
        Me.btnStato.TabIndex = 723
        Me.btnStato.TabStop = False
        Me.btnStato.UseVisualStyleBackColor = False
        '
        'btnTipoDest
        '
        Me.btnTipoDest.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTipoDest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTipoDest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTipoDest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTipoDest.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTipoDest.Image = My.Resources.Resources.w10_search_25px
        Me.btnTipoDest.Location = New System.Drawing.Point(530, 63)
        Me.btnTipoDest.Name = "btnTipoDest"
        Me.btnTipoDest.Size = New System.Drawing.Size(30, 30)
        Me.btnTipoDest.TabIndex = 722
        Me.btnTipoDest.TabStop = False
        Me.btnTipoDest.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnNuovo)
        Me.Panel3.Controls.Add(Me.btnOK)
        Me.Panel3.Controls.Add(Me.btnDel)
        Me.Panel3.Controls.Add(Me.btnEsci)
        Me.Panel3.Controls.Add(Me.btnInsert)
        Me.Panel3.Location = New System.Drawing.Point(3, 310)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(994, 41)
        Me.Panel3.TabIndex = 698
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
        Me.btnNuovo.Image = My.Resources.Resources.w10_add_22px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(661, 5)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(81, 30)
        Me.btnNuovo.TabIndex = 8
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(4, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(81, 30)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "Scegli"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Image = My.Resources.Resources.w10_trash_22px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(823, 5)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(81, 30)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.Color.Black
        Me.btnEsci.Image = My.Resources.Resources.w10_exit_22px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(904, 5)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(81, 30)
        Me.btnEsci.TabIndex = 1
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsert.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsert.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.ForeColor = System.Drawing.Color.Black
        Me.btnInsert.Image = My.Resources.Resources.w10_save_22px
        Me.btnInsert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsert.Location = New System.Drawing.Point(742, 5)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(81, 30)
        Me.btnInsert.TabIndex = 2
        Me.btnInsert.Text = "Salva"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDDestinazione"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDDestinazione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "SocietàCL2"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Denominazione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Indirizzo2"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Indirizzo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 160
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Città2"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Città"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Provincia2"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Prov"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CAP2"
        Me.DataGridViewTextBoxColumn7.HeaderText = "CAP"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Nazione2"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Nazione"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TipoDestinazione"
        Me.DataGridViewTextBoxColumn9.HeaderText = "TipoDestinazione"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'IDDestinazione
        '
        Me.IDDestinazione.DataPropertyName = "IDDestinazione"
        Me.IDDestinazione.HeaderText = "IDDestinazione"
        Me.IDDestinazione.Name = "IDDestinazione"
        Me.IDDestinazione.ReadOnly = True
        Me.IDDestinazione.Visible = False
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'SocietàCL2
        '
        Me.SocietàCL2.DataPropertyName = "SocietàCL2"
        Me.SocietàCL2.HeaderText = "Denominazione"
        Me.SocietàCL2.Name = "SocietàCL2"
        Me.SocietàCL2.ReadOnly = True
        Me.SocietàCL2.Width = 200
        '
        'Indirizzo2
        '
        Me.Indirizzo2.DataPropertyName = "Indirizzo2"
        Me.Indirizzo2.HeaderText = "Indirizzo"
        Me.Indirizzo2.Name = "Indirizzo2"
        Me.Indirizzo2.ReadOnly = True
        Me.Indirizzo2.Width = 160
        '
        'Città2
        '
        Me.Città2.DataPropertyName = "Città2"
        Me.Città2.HeaderText = "Città"
        Me.Città2.Name = "Città2"
        Me.Città2.ReadOnly = True
        Me.Città2.Width = 120
        '
        'Provincia2
        '
        Me.Provincia2.DataPropertyName = "Provincia2"
        Me.Provincia2.HeaderText = "Prov"
        Me.Provincia2.Name = "Provincia2"
        Me.Provincia2.ReadOnly = True
        Me.Provincia2.Width = 50
        '
        'CAP2
        '
        Me.CAP2.DataPropertyName = "CAP2"
        Me.CAP2.HeaderText = "CAP"
        Me.CAP2.Name = "CAP2"
        Me.CAP2.ReadOnly = True
        Me.CAP2.Width = 50
        '
        'Nazione2
        '
        Me.Nazione2.DataPropertyName = "Nazione2"
        Me.Nazione2.HeaderText = "Nazione"
        Me.Nazione2.Name = "Nazione2"
        Me.Nazione2.ReadOnly = True
        Me.Nazione2.Width = 150
        '
        'TipoDestinazione
        '
        Me.TipoDestinazione.DataPropertyName = "TipoDestinazione"
        Me.TipoDestinazione.HeaderText = "TipoDestinazione"
        Me.TipoDestinazione.Name = "TipoDestinazione"
        Me.TipoDestinazione.ReadOnly = True
        Me.TipoDestinazione.Visible = False
        '
        'CodNominativo
        '
        Me.CodNominativo.DataPropertyName = "CodNominativo"
        Me.CodNominativo.HeaderText = "Cod. Identificativo"
        Me.CodNominativo.Name = "CodNominativo"
        Me.CodNominativo.ReadOnly = True
        '
        'Form_DestinazioneMerce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1004, 354)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgGrid)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_DestinazioneMerce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Destinazione Merce"
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents lblIDCliente As System.Windows.Forms.Label
    Friend WithEvents cmbTipoDestinazione As System.Windows.Forms.ComboBox
    Friend WithEvents dgGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents txtCap As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtCittà As System.Windows.Forms.TextBox
    Friend WithEvents txtNazione As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnTipoDest As System.Windows.Forms.Button
    Friend WithEvents btnElencoComuni As System.Windows.Forms.Button
    Friend WithEvents btnStato As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCodNominativo As System.Windows.Forms.TextBox
    Friend WithEvents IDDestinazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SocietàCL2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Indirizzo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Città2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Provincia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CAP2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nazione2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDestinazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodNominativo As DataGridViewTextBoxColumn
End Class
