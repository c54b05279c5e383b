<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVeicoli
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVeicoli))
        Me.dgScadenzeVeicoli = New System.Windows.Forms.DataGridView()
        Me.Col_Del = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Col_Mod = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnAddScadenzaAuto = New System.Windows.Forms.Button()
        Me.btnTipoScadenza = New System.Windows.Forms.Button()
        Me.cmbTipoScadenza = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.dteDataScadVeicoli = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtIDVeicolo = New System.Windows.Forms.TextBox()
        Me.txtAlimentazione = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtImmatricolazione = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTipoVeicolo = New System.Windows.Forms.TextBox()
        Me.lblErrTelaio = New System.Windows.Forms.Label()
        Me.lblErrTarga = New System.Windows.Forms.Label()
        Me.txtTelaio = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTarga = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.lblTotScadenze = New System.Windows.Forms.Label()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ID_scad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_IDVeicolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_IDTipoScadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoScadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COl_DataScadenza_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgScadenzeVeicoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanPulsanti.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgScadenzeVeicoli
        '
        Me.dgScadenzeVeicoli.AllowUserToAddRows = False
        Me.dgScadenzeVeicoli.AllowUserToDeleteRows = False
        Me.dgScadenzeVeicoli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgScadenzeVeicoli.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgScadenzeVeicoli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgScadenzeVeicoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgScadenzeVeicoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_ID_scad, Me.Col_IDVeicolo_, Me.Col_IDTipoScadenza, Me.colTipoScadenza, Me.COl_DataScadenza_, Me.Col_Del, Me.Col_Mod})
        Me.dgScadenzeVeicoli.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgScadenzeVeicoli.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgScadenzeVeicoli.Location = New System.Drawing.Point(6, 205)
        Me.dgScadenzeVeicoli.MultiSelect = False
        Me.dgScadenzeVeicoli.Name = "dgScadenzeVeicoli"
        Me.dgScadenzeVeicoli.ReadOnly = True
        Me.dgScadenzeVeicoli.Size = New System.Drawing.Size(727, 270)
        Me.dgScadenzeVeicoli.TabIndex = 622
        '
        'Col_Del
        '
        Me.Col_Del.HeaderText = "Elimina"
        Me.Col_Del.Image = Global.GalsaNor.My.Resources.Resources.img_del_in_dg
        Me.Col_Del.Name = "Col_Del"
        Me.Col_Del.ReadOnly = True
        Me.Col_Del.Width = 65
        '
        'Col_Mod
        '
        Me.Col_Mod.HeaderText = "Modifica Data"
        Me.Col_Mod.Image = Global.GalsaNor.My.Resources.Resources.edita_InRiga
        Me.Col_Mod.Name = "Col_Mod"
        Me.Col_Mod.ReadOnly = True
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.btnAddScadenzaAuto)
        Me.Panel6.Controls.Add(Me.btnTipoScadenza)
        Me.Panel6.Controls.Add(Me.cmbTipoScadenza)
        Me.Panel6.Controls.Add(Me.Label57)
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Panel6.Controls.Add(Me.dteDataScadVeicoli)
        Me.Panel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(6, 142)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(727, 58)
        Me.Panel6.TabIndex = 621
        '
        'btnAddScadenzaAuto
        '
        Me.btnAddScadenzaAuto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAddScadenzaAuto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddScadenzaAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddScadenzaAuto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddScadenzaAuto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddScadenzaAuto.ForeColor = System.Drawing.Color.Black
        Me.btnAddScadenzaAuto.Image = Global.GalsaNor.My.Resources.Resources.w10_day_off_32px
        Me.btnAddScadenzaAuto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddScadenzaAuto.Location = New System.Drawing.Point(422, 10)
        Me.btnAddScadenzaAuto.Name = "btnAddScadenzaAuto"
        Me.btnAddScadenzaAuto.Size = New System.Drawing.Size(110, 40)
        Me.btnAddScadenzaAuto.TabIndex = 7
        Me.btnAddScadenzaAuto.Text = "Inserisci" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scadenza"
        Me.btnAddScadenzaAuto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddScadenzaAuto.UseVisualStyleBackColor = False
        '
        'btnTipoScadenza
        '
        Me.btnTipoScadenza.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTipoScadenza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTipoScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTipoScadenza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTipoScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTipoScadenza.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnTipoScadenza.Location = New System.Drawing.Point(240, 15)
        Me.btnTipoScadenza.Name = "btnTipoScadenza"
        Me.btnTipoScadenza.Size = New System.Drawing.Size(30, 30)
        Me.btnTipoScadenza.TabIndex = 625
        Me.btnTipoScadenza.UseVisualStyleBackColor = False
        '
        'cmbTipoScadenza
        '
        Me.cmbTipoScadenza.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTipoScadenza.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTipoScadenza.BackColor = System.Drawing.Color.Lavender
        Me.cmbTipoScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoScadenza.DisplayMember = "categoria"
        Me.cmbTipoScadenza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoScadenza.FormattingEnabled = True
        Me.cmbTipoScadenza.Location = New System.Drawing.Point(3, 20)
        Me.cmbTipoScadenza.Name = "cmbTipoScadenza"
        Me.cmbTipoScadenza.Size = New System.Drawing.Size(231, 21)
        Me.cmbTipoScadenza.TabIndex = 5
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(4, 5)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(81, 13)
        Me.Label57.TabIndex = 622
        Me.Label57.Text = "Tipo Scadenza"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(285, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 13)
        Me.Label37.TabIndex = 624
        Me.Label37.Text = "Data Scadenza"
        '
        'dteDataScadVeicoli
        '
        Me.dteDataScadVeicoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataScadVeicoli.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScadVeicoli.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScadVeicoli.Location = New System.Drawing.Point(282, 19)
        Me.dteDataScadVeicoli.Name = "dteDataScadVeicoli"
        Me.dteDataScadVeicoli.Size = New System.Drawing.Size(124, 23)
        Me.dteDataScadVeicoli.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.txtIDVeicolo)
        Me.Panel2.Controls.Add(Me.txtAlimentazione)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtImmatricolazione)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txtTipoVeicolo)
        Me.Panel2.Controls.Add(Me.lblErrTelaio)
        Me.Panel2.Controls.Add(Me.lblErrTarga)
        Me.Panel2.Controls.Add(Me.txtTelaio)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtTarga)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(727, 131)
        Me.Panel2.TabIndex = 13
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(605, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 15)
        Me.Label18.TabIndex = 200
        Me.Label18.Text = "ID Veicolo"
        '
        'txtIDVeicolo
        '
        Me.txtIDVeicolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDVeicolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDVeicolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDVeicolo.Location = New System.Drawing.Point(608, 32)
        Me.txtIDVeicolo.Name = "txtIDVeicolo"
        Me.txtIDVeicolo.ReadOnly = True
        Me.txtIDVeicolo.Size = New System.Drawing.Size(71, 22)
        Me.txtIDVeicolo.TabIndex = 133
        '
        'txtAlimentazione
        '
        Me.txtAlimentazione.AcceptsReturn = True
        Me.txtAlimentazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlimentazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlimentazione.Location = New System.Drawing.Point(206, 85)
        Me.txtAlimentazione.MaxLength = 20
        Me.txtAlimentazione.Name = "txtAlimentazione"
        Me.txtAlimentazione.Size = New System.Drawing.Size(190, 22)
        Me.txtAlimentazione.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(208, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 13)
        Me.Label9.TabIndex = 753
        Me.Label9.Text = "ALIMENTAZIONE"
        '
        'txtImmatricolazione
        '
        Me.txtImmatricolazione.AcceptsReturn = True
        Me.txtImmatricolazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtImmatricolazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImmatricolazione.Location = New System.Drawing.Point(9, 85)
        Me.txtImmatricolazione.MaxLength = 50
        Me.txtImmatricolazione.Name = "txtImmatricolazione"
        Me.txtImmatricolazione.Size = New System.Drawing.Size(190, 22)
        Me.txtImmatricolazione.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 13)
        Me.Label17.TabIndex = 751
        Me.Label17.Text = "IMMATRICOLAZIONE"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 165
        Me.Label8.Text = "TIPO VEICOLO"
        '
        'txtTipoVeicolo
        '
        Me.txtTipoVeicolo.AcceptsReturn = True
        Me.txtTipoVeicolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTipoVeicolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoVeicolo.Location = New System.Drawing.Point(9, 26)
        Me.txtTipoVeicolo.MaxLength = 30
        Me.txtTipoVeicolo.Name = "txtTipoVeicolo"
        Me.txtTipoVeicolo.Size = New System.Drawing.Size(387, 22)
        Me.txtTipoVeicolo.TabIndex = 0
        '
        'lblErrTelaio
        '
        Me.lblErrTelaio.BackColor = System.Drawing.Color.Red
        Me.lblErrTelaio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrTelaio.ForeColor = System.Drawing.SystemColors.Info
        Me.lblErrTelaio.Location = New System.Drawing.Point(403, 107)
        Me.lblErrTelaio.Name = "lblErrTelaio"
        Me.lblErrTelaio.Size = New System.Drawing.Size(190, 13)
        Me.lblErrTelaio.TabIndex = 161
        Me.lblErrTelaio.Text = "Telaio già presente"
        Me.lblErrTelaio.Visible = False
        '
        'lblErrTarga
        '
        Me.lblErrTarga.BackColor = System.Drawing.Color.Red
        Me.lblErrTarga.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrTarga.ForeColor = System.Drawing.SystemColors.Info
        Me.lblErrTarga.Location = New System.Drawing.Point(403, 48)
        Me.lblErrTarga.Name = "lblErrTarga"
        Me.lblErrTarga.Size = New System.Drawing.Size(190, 13)
        Me.lblErrTarga.TabIndex = 160
        Me.lblErrTarga.Text = "Targa già presente"
        Me.lblErrTarga.Visible = False
        '
        'txtTelaio
        '
        Me.txtTelaio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelaio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelaio.Location = New System.Drawing.Point(403, 85)
        Me.txtTelaio.MaxLength = 17
        Me.txtTelaio.Name = "txtTelaio"
        Me.txtTelaio.Size = New System.Drawing.Size(190, 22)
        Me.txtTelaio.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(398, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "TELAIO"
        '
        'txtTarga
        '
        Me.txtTarga.AcceptsReturn = True
        Me.txtTarga.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTarga.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarga.Location = New System.Drawing.Point(403, 26)
        Me.txtTarga.MaxLength = 30
        Me.txtTarga.Name = "txtTarga"
        Me.txtTarga.Size = New System.Drawing.Size(190, 22)
        Me.txtTarga.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(398, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 154
        Me.Label4.Text = "TARGA"
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPulsanti.Controls.Add(Me.lblTotScadenze)
        Me.PanPulsanti.Controls.Add(Me.btnNuovo)
        Me.PanPulsanti.Controls.Add(Me.btnDel)
        Me.PanPulsanti.Controls.Add(Me.btnEsci)
        Me.PanPulsanti.Controls.Add(Me.btnSalva)
        Me.PanPulsanti.Location = New System.Drawing.Point(6, 506)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(727, 46)
        Me.PanPulsanti.TabIndex = 723
        '
        'lblTotScadenze
        '
        Me.lblTotScadenze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotScadenze.AutoSize = True
        Me.lblTotScadenze.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotScadenze.ForeColor = System.Drawing.Color.White
        Me.lblTotScadenze.Location = New System.Drawing.Point(11, 2)
        Me.lblTotScadenze.Name = "lblTotScadenze"
        Me.lblTotScadenze.Size = New System.Drawing.Size(93, 17)
        Me.lblTotScadenze.TabIndex = 626
        Me.lblTotScadenze.Text = "Tot. Scadenze:"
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
        Me.btnNuovo.Image = Global.GalsaNor.My.Resources.Resources.w10_addNewCar_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(267, 2)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovo.TabIndex = 8
        Me.btnNuovo.Text = "Nuovo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Veicolo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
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
        Me.btnDel.Image = Global.GalsaNor.My.Resources.Resources.w10_trash_32px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(487, 2)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(120, 40)
        Me.btnDel.TabIndex = 10
        Me.btnDel.Text = "Elimina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Veicolo"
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
        Me.btnEsci.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(607, 2)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 11
        Me.btnEsci.Text = "Chiudi"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.ForeColor = System.Drawing.Color.Black
        Me.btnSalva.Image = Global.GalsaNor.My.Resources.Resources.w10_save_32px
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Location = New System.Drawing.Point(377, 2)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(110, 40)
        Me.btnSalva.TabIndex = 9
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalva.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(6, 477)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 28)
        Me.Panel1.TabIndex = 734
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(31, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 822
        Me.Label3.Text = "= Scadute"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(10, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(18, 18)
        Me.Panel3.TabIndex = 821
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Targa"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Targa"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Telaio"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Telaio"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IDVeicoloCliente"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDVeicoloCliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDCliente"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDCliente"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Marca"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Marca"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 130
        '
        'Col_ID_scad
        '
        Me.Col_ID_scad.DataPropertyName = "IDScadenzaVeicolo"
        Me.Col_ID_scad.HeaderText = "ID"
        Me.Col_ID_scad.Name = "Col_ID_scad"
        Me.Col_ID_scad.ReadOnly = True
        Me.Col_ID_scad.Visible = False
        Me.Col_ID_scad.Width = 40
        '
        'Col_IDVeicolo_
        '
        Me.Col_IDVeicolo_.DataPropertyName = "IDVeicolo"
        Me.Col_IDVeicolo_.HeaderText = "IDVeicolo"
        Me.Col_IDVeicolo_.Name = "Col_IDVeicolo_"
        Me.Col_IDVeicolo_.ReadOnly = True
        Me.Col_IDVeicolo_.Visible = False
        Me.Col_IDVeicolo_.Width = 40
        '
        'Col_IDTipoScadenza
        '
        Me.Col_IDTipoScadenza.DataPropertyName = "IDTipoScadenza"
        Me.Col_IDTipoScadenza.HeaderText = "IDTipoScadenza"
        Me.Col_IDTipoScadenza.Name = "Col_IDTipoScadenza"
        Me.Col_IDTipoScadenza.ReadOnly = True
        Me.Col_IDTipoScadenza.Visible = False
        '
        'colTipoScadenza
        '
        Me.colTipoScadenza.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colTipoScadenza.DataPropertyName = "Descrizione"
        Me.colTipoScadenza.HeaderText = "Tipo Scadenza"
        Me.colTipoScadenza.Name = "colTipoScadenza"
        Me.colTipoScadenza.ReadOnly = True
        '
        'COl_DataScadenza_
        '
        Me.COl_DataScadenza_.DataPropertyName = "DataScadenza"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.COl_DataScadenza_.DefaultCellStyle = DataGridViewCellStyle5
        Me.COl_DataScadenza_.HeaderText = "Data Scadenza"
        Me.COl_DataScadenza_.Name = "COl_DataScadenza_"
        Me.COl_DataScadenza_.ReadOnly = True
        Me.COl_DataScadenza_.Width = 130
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ModelloAutomezzo"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Modello"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn7.HeaderText = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Cognome"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "NominativoProprietario"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Proprietario/Conducente"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 40
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "IDVeicolo"
        Me.DataGridViewTextBoxColumn11.HeaderText = "IDVeicolo"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 40
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "TipoScadenza"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tipo Scadenza"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 300
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "DataScadenza"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 130
        '
        'frmVeicoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(738, 558)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgScadenzeVeicoli)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmVeicoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheda Veicoli"
        CType(Me.dgScadenzeVeicoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanPulsanti.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents txtTipoVeicolo As TextBox
    Friend WithEvents lblErrTelaio As Label
    Friend WithEvents lblErrTarga As Label
    Friend WithEvents txtTelaio As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtTarga As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents PanPulsanti As Panel
    Friend WithEvents txtIDVeicolo As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents btnNuovo As Button
    Friend WithEvents btnDel As Button
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnSalva As Button
    Friend WithEvents txtAlimentazione As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtImmatricolazione As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents dgScadenzeVeicoli As DataGridView
    Friend WithEvents Panel6 As Panel
    Friend WithEvents btnAddScadenzaAuto As Button
    Friend WithEvents btnTipoScadenza As Button
    Friend WithEvents cmbTipoScadenza As ComboBox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents dteDataScadVeicoli As DateTimePicker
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
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents lblTotScadenze As Label
    Friend WithEvents Col_ID_scad As DataGridViewTextBoxColumn
    Friend WithEvents Col_IDVeicolo_ As DataGridViewTextBoxColumn
    Friend WithEvents Col_IDTipoScadenza As DataGridViewTextBoxColumn
    Friend WithEvents colTipoScadenza As DataGridViewTextBoxColumn
    Friend WithEvents COl_DataScadenza_ As DataGridViewTextBoxColumn
    Friend WithEvents Col_Del As DataGridViewImageColumn
    Friend WithEvents Col_Mod As DataGridViewImageColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
End Class
