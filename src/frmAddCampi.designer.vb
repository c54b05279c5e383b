<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCampi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddCampi))
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.txtIndex = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lblTipologia = New System.Windows.Forms.Label()
        Me.TabAltriCampi = New System.Windows.Forms.TabControl()
        Me.TabCodArticolo = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnSaveDatiCodArt = New System.Windows.Forms.Button()
        Me.txtCodiceValore = New System.Windows.Forms.TextBox()
        Me.txtCodiceTipo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabAltriDatiGestionale = New System.Windows.Forms.TabPage()
        Me.dteRiferimentoData = New System.Windows.Forms.DateTimePicker()
        Me.txtRiferimentoNumero = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRiferimentoTesto = New System.Windows.Forms.TextBox()
        Me.txtTipoDato = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnEsci2 = New System.Windows.Forms.Button()
        Me.btnSaveDatiGestionale = New System.Windows.Forms.Button()
        Me.txtRifData = New System.Windows.Forms.MaskedTextBox()
        Me.TabElenco = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnEsci3 = New System.Windows.Forms.Button()
        Me.btnAggiungi = New System.Windows.Forms.Button()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoDettaglio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodiceTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodiceValore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRiferimentoTesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRiferimentoNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRiferimentoData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModifica = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colElimina = New System.Windows.Forms.DataGridViewImageColumn()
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
        Me.Panel1.SuspendLayout()
        Me.TabAltriCampi.SuspendLayout()
        Me.TabCodArticolo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabAltriDatiGestionale.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabElenco.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Location = New System.Drawing.Point(483, 1)
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.Size = New System.Drawing.Size(31, 22)
        Me.txtIDRiga.TabIndex = 0
        Me.txtIDRiga.Visible = False
        '
        'txtIndex
        '
        Me.txtIndex.Location = New System.Drawing.Point(483, 23)
        Me.txtIndex.Name = "txtIndex"
        Me.txtIndex.Size = New System.Drawing.Size(31, 22)
        Me.txtIndex.TabIndex = 1
        Me.txtIndex.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.lblTipologia)
        Me.Panel1.Controls.Add(Me.txtIDRiga)
        Me.Panel1.Controls.Add(Me.txtIndex)
        Me.Panel1.Location = New System.Drawing.Point(5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(523, 46)
        Me.Panel1.TabIndex = 2
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(450, 1)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(31, 22)
        Me.txtID.TabIndex = 3
        Me.txtID.Visible = False
        '
        'lblTipologia
        '
        Me.lblTipologia.AutoSize = True
        Me.lblTipologia.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipologia.Location = New System.Drawing.Point(6, 13)
        Me.lblTipologia.Name = "lblTipologia"
        Me.lblTipologia.Size = New System.Drawing.Size(98, 21)
        Me.lblTipologia.TabIndex = 2
        Me.lblTipologia.Text = "lblTipologia"
        '
        'TabAltriCampi
        '
        Me.TabAltriCampi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabAltriCampi.Controls.Add(Me.TabCodArticolo)
        Me.TabAltriCampi.Controls.Add(Me.TabAltriDatiGestionale)
        Me.TabAltriCampi.Controls.Add(Me.TabElenco)
        Me.TabAltriCampi.Location = New System.Drawing.Point(5, 55)
        Me.TabAltriCampi.Name = "TabAltriCampi"
        Me.TabAltriCampi.SelectedIndex = 0
        Me.TabAltriCampi.Size = New System.Drawing.Size(523, 277)
        Me.TabAltriCampi.TabIndex = 3
        '
        'TabCodArticolo
        '
        Me.TabCodArticolo.Controls.Add(Me.Panel2)
        Me.TabCodArticolo.Controls.Add(Me.txtCodiceValore)
        Me.TabCodArticolo.Controls.Add(Me.txtCodiceTipo)
        Me.TabCodArticolo.Controls.Add(Me.Label2)
        Me.TabCodArticolo.Controls.Add(Me.Label1)
        Me.TabCodArticolo.Location = New System.Drawing.Point(4, 22)
        Me.TabCodArticolo.Name = "TabCodArticolo"
        Me.TabCodArticolo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCodArticolo.Size = New System.Drawing.Size(515, 251)
        Me.TabCodArticolo.TabIndex = 0
        Me.TabCodArticolo.Text = "Cod.Articolo"
        Me.TabCodArticolo.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Controls.Add(Me.btnSaveDatiCodArt)
        Me.Panel2.Location = New System.Drawing.Point(4, 207)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(506, 41)
        Me.Panel2.TabIndex = 151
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
        Me.btnEsci.Location = New System.Drawing.Point(419, 6)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(81, 30)
        Me.btnEsci.TabIndex = 9
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnSaveDatiCodArt
        '
        Me.btnSaveDatiCodArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveDatiCodArt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaveDatiCodArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveDatiCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveDatiCodArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveDatiCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDatiCodArt.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDatiCodArt.Image = My.Resources.Resources.w10_save_22px
        Me.btnSaveDatiCodArt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveDatiCodArt.Location = New System.Drawing.Point(338, 6)
        Me.btnSaveDatiCodArt.Name = "btnSaveDatiCodArt"
        Me.btnSaveDatiCodArt.Size = New System.Drawing.Size(81, 30)
        Me.btnSaveDatiCodArt.TabIndex = 10
        Me.btnSaveDatiCodArt.Text = "Salva"
        Me.btnSaveDatiCodArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveDatiCodArt.UseVisualStyleBackColor = False
        '
        'txtCodiceValore
        '
        Me.txtCodiceValore.Location = New System.Drawing.Point(18, 110)
        Me.txtCodiceValore.MaxLength = 35
        Me.txtCodiceValore.Name = "txtCodiceValore"
        Me.txtCodiceValore.Size = New System.Drawing.Size(315, 22)
        Me.txtCodiceValore.TabIndex = 3
        '
        'txtCodiceTipo
        '
        Me.txtCodiceTipo.Location = New System.Drawing.Point(18, 40)
        Me.txtCodiceTipo.MaxLength = 35
        Me.txtCodiceTipo.Name = "txtCodiceTipo"
        Me.txtCodiceTipo.Size = New System.Drawing.Size(315, 22)
        Me.txtCodiceTipo.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Valore in 2.2.1.3.2 <CodiceValore> 1 … 35"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Valore in 2.2.1.3.1 <CodiceTipo> 1 … 35"
        '
        'TabAltriDatiGestionale
        '
        Me.TabAltriDatiGestionale.Controls.Add(Me.dteRiferimentoData)
        Me.TabAltriDatiGestionale.Controls.Add(Me.txtRiferimentoNumero)
        Me.TabAltriDatiGestionale.Controls.Add(Me.Label5)
        Me.TabAltriDatiGestionale.Controls.Add(Me.Label6)
        Me.TabAltriDatiGestionale.Controls.Add(Me.txtRiferimentoTesto)
        Me.TabAltriDatiGestionale.Controls.Add(Me.txtTipoDato)
        Me.TabAltriDatiGestionale.Controls.Add(Me.Label3)
        Me.TabAltriDatiGestionale.Controls.Add(Me.Label4)
        Me.TabAltriDatiGestionale.Controls.Add(Me.Panel3)
        Me.TabAltriDatiGestionale.Controls.Add(Me.txtRifData)
        Me.TabAltriDatiGestionale.Location = New System.Drawing.Point(4, 22)
        Me.TabAltriDatiGestionale.Name = "TabAltriDatiGestionale"
        Me.TabAltriDatiGestionale.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAltriDatiGestionale.Size = New System.Drawing.Size(515, 251)
        Me.TabAltriDatiGestionale.TabIndex = 1
        Me.TabAltriDatiGestionale.Text = "Altri DatiGestionale"
        Me.TabAltriDatiGestionale.UseVisualStyleBackColor = True
        '
        'dteRiferimentoData
        '
        Me.dteRiferimentoData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteRiferimentoData.Location = New System.Drawing.Point(313, 172)
        Me.dteRiferimentoData.Name = "dteRiferimentoData"
        Me.dteRiferimentoData.Size = New System.Drawing.Size(20, 22)
        Me.dteRiferimentoData.TabIndex = 160
        '
        'txtRiferimentoNumero
        '
        Me.txtRiferimentoNumero.Location = New System.Drawing.Point(18, 125)
        Me.txtRiferimentoNumero.MaxLength = 21
        Me.txtRiferimentoNumero.Name = "txtRiferimentoNumero"
        Me.txtRiferimentoNumero.Size = New System.Drawing.Size(315, 22)
        Me.txtRiferimentoNumero.TabIndex = 159
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(221, 13)
        Me.Label5.TabIndex = 158
        Me.Label5.Text = "Valore in 2.2.1.16.4 <RiferimentoData> 10"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 13)
        Me.Label6.TabIndex = 157
        Me.Label6.Text = "Valore in 2.2.1.16.3 <RiferimentoNumero> 4 … 21"
        '
        'txtRiferimentoTesto
        '
        Me.txtRiferimentoTesto.Location = New System.Drawing.Point(18, 80)
        Me.txtRiferimentoTesto.MaxLength = 60
        Me.txtRiferimentoTesto.Name = "txtRiferimentoTesto"
        Me.txtRiferimentoTesto.Size = New System.Drawing.Size(315, 22)
        Me.txtRiferimentoTesto.TabIndex = 156
        '
        'txtTipoDato
        '
        Me.txtTipoDato.Location = New System.Drawing.Point(18, 35)
        Me.txtTipoDato.MaxLength = 10
        Me.txtTipoDato.Name = "txtTipoDato"
        Me.txtTipoDato.Size = New System.Drawing.Size(315, 22)
        Me.txtTipoDato.TabIndex = 155
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(245, 13)
        Me.Label3.TabIndex = 154
        Me.Label3.Text = "Valore in 2.2.1.16.2 <RiferimentoTesto> 1 … 60"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(206, 13)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Valore in 2.2.1.16.1 <TipoDato> 1 … 10"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnEsci2)
        Me.Panel3.Controls.Add(Me.btnSaveDatiGestionale)
        Me.Panel3.Location = New System.Drawing.Point(4, 207)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(506, 41)
        Me.Panel3.TabIndex = 152
        '
        'btnEsci2
        '
        Me.btnEsci2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci2.ForeColor = System.Drawing.Color.Black
        Me.btnEsci2.Image = My.Resources.Resources.w10_exit_22px
        Me.btnEsci2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci2.Location = New System.Drawing.Point(419, 6)
        Me.btnEsci2.Name = "btnEsci2"
        Me.btnEsci2.Size = New System.Drawing.Size(81, 30)
        Me.btnEsci2.TabIndex = 9
        Me.btnEsci2.Text = "Esci"
        Me.btnEsci2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci2.UseVisualStyleBackColor = False
        '
        'btnSaveDatiGestionale
        '
        Me.btnSaveDatiGestionale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveDatiGestionale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSaveDatiGestionale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveDatiGestionale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveDatiGestionale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveDatiGestionale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDatiGestionale.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDatiGestionale.Image = My.Resources.Resources.w10_save_22px
        Me.btnSaveDatiGestionale.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveDatiGestionale.Location = New System.Drawing.Point(338, 6)
        Me.btnSaveDatiGestionale.Name = "btnSaveDatiGestionale"
        Me.btnSaveDatiGestionale.Size = New System.Drawing.Size(81, 30)
        Me.btnSaveDatiGestionale.TabIndex = 10
        Me.btnSaveDatiGestionale.Text = "Salva"
        Me.btnSaveDatiGestionale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveDatiGestionale.UseVisualStyleBackColor = False
        '
        'txtRifData
        '
        Me.txtRifData.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRifData.Location = New System.Drawing.Point(18, 172)
        Me.txtRifData.Mask = "00/00/0000"
        Me.txtRifData.Name = "txtRifData"
        Me.txtRifData.Size = New System.Drawing.Size(315, 22)
        Me.txtRifData.TabIndex = 1048
        Me.txtRifData.ValidatingType = GetType(Date)
        '
        'TabElenco
        '
        Me.TabElenco.Controls.Add(Me.Panel4)
        Me.TabElenco.Controls.Add(Me.dgElenco)
        Me.TabElenco.Location = New System.Drawing.Point(4, 22)
        Me.TabElenco.Name = "TabElenco"
        Me.TabElenco.Padding = New System.Windows.Forms.Padding(3)
        Me.TabElenco.Size = New System.Drawing.Size(515, 251)
        Me.TabElenco.TabIndex = 2
        Me.TabElenco.Text = "Elenco"
        Me.TabElenco.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnEsci3)
        Me.Panel4.Controls.Add(Me.btnAggiungi)
        Me.Panel4.Location = New System.Drawing.Point(4, 207)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(506, 41)
        Me.Panel4.TabIndex = 153
        '
        'btnEsci3
        '
        Me.btnEsci3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci3.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci3.ForeColor = System.Drawing.Color.Black
        Me.btnEsci3.Image = My.Resources.Resources.w10_exit_22px
        Me.btnEsci3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci3.Location = New System.Drawing.Point(419, 6)
        Me.btnEsci3.Name = "btnEsci3"
        Me.btnEsci3.Size = New System.Drawing.Size(81, 30)
        Me.btnEsci3.TabIndex = 9
        Me.btnEsci3.Text = "Esci"
        Me.btnEsci3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci3.UseVisualStyleBackColor = False
        '
        'btnAggiungi
        '
        Me.btnAggiungi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungi.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungi.Image = My.Resources.Resources.w10_add_22px
        Me.btnAggiungi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungi.Location = New System.Drawing.Point(329, 6)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(90, 30)
        Me.btnAggiungi.TabIndex = 11
        Me.btnAggiungi.Text = "Aggiungi"
        Me.btnAggiungi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungi.UseVisualStyleBackColor = False
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.colIDDocumento, Me.colNRiga, Me.colTipoDettaglio, Me.colCodiceTipo, Me.colCodiceValore, Me.colTipoDato, Me.colRiferimentoTesto, Me.colRiferimentoNumero, Me.colRiferimentoData, Me.colModifica, Me.colElimina})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Location = New System.Drawing.Point(3, 3)
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgElenco.Size = New System.Drawing.Size(509, 198)
        Me.dgElenco.TabIndex = 0
        '
        'colID
        '
        Me.colID.DataPropertyName = "ID"
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        Me.colID.Visible = False
        Me.colID.Width = 50
        '
        'colIDDocumento
        '
        Me.colIDDocumento.DataPropertyName = "IDDocumento"
        Me.colIDDocumento.HeaderText = "ID Doc."
        Me.colIDDocumento.Name = "colIDDocumento"
        Me.colIDDocumento.ReadOnly = True
        Me.colIDDocumento.Visible = False
        Me.colIDDocumento.Width = 50
        '
        'colNRiga
        '
        Me.colNRiga.DataPropertyName = "NRiga"
        Me.colNRiga.HeaderText = "NRiga"
        Me.colNRiga.Name = "colNRiga"
        Me.colNRiga.ReadOnly = True
        Me.colNRiga.Visible = False
        Me.colNRiga.Width = 50
        '
        'colTipoDettaglio
        '
        Me.colTipoDettaglio.DataPropertyName = "TipoDettaglio"
        Me.colTipoDettaglio.HeaderText = "Tipo Dettaglio"
        Me.colTipoDettaglio.Name = "colTipoDettaglio"
        Me.colTipoDettaglio.ReadOnly = True
        Me.colTipoDettaglio.Visible = False
        '
        'colCodiceTipo
        '
        Me.colCodiceTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCodiceTipo.DataPropertyName = "CodiceTipo"
        Me.colCodiceTipo.HeaderText = "Cod. Tipo"
        Me.colCodiceTipo.Name = "colCodiceTipo"
        Me.colCodiceTipo.ReadOnly = True
        '
        'colCodiceValore
        '
        Me.colCodiceValore.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCodiceValore.DataPropertyName = "CodiceValore"
        Me.colCodiceValore.HeaderText = "Cod. Valore"
        Me.colCodiceValore.Name = "colCodiceValore"
        Me.colCodiceValore.ReadOnly = True
        '
        'colTipoDato
        '
        Me.colTipoDato.DataPropertyName = "TipoDato"
        Me.colTipoDato.HeaderText = "TipoDato"
        Me.colTipoDato.Name = "colTipoDato"
        Me.colTipoDato.ReadOnly = True
        '
        'colRiferimentoTesto
        '
        Me.colRiferimentoTesto.DataPropertyName = "RiferimentoTesto"
        Me.colRiferimentoTesto.HeaderText = "Rif. Testo"
        Me.colRiferimentoTesto.Name = "colRiferimentoTesto"
        Me.colRiferimentoTesto.ReadOnly = True
        '
        'colRiferimentoNumero
        '
        Me.colRiferimentoNumero.DataPropertyName = "RiferimentoNumero"
        Me.colRiferimentoNumero.HeaderText = "Rif. Num."
        Me.colRiferimentoNumero.Name = "colRiferimentoNumero"
        Me.colRiferimentoNumero.ReadOnly = True
        Me.colRiferimentoNumero.Width = 80
        '
        'colRiferimentoData
        '
        Me.colRiferimentoData.DataPropertyName = "RiferimentoData"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.colRiferimentoData.DefaultCellStyle = DataGridViewCellStyle1
        Me.colRiferimentoData.HeaderText = "Rif. Data"
        Me.colRiferimentoData.Name = "colRiferimentoData"
        Me.colRiferimentoData.ReadOnly = True
        '
        'colModifica
        '
        Me.colModifica.Description = "Modifica dettaglio"
        Me.colModifica.HeaderText = "Modifica"
        Me.colModifica.Image = My.Resources.Resources.img_ConfigInDg
        Me.colModifica.Name = "colModifica"
        Me.colModifica.ReadOnly = True
        Me.colModifica.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colModifica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colModifica.Width = 60
        '
        'colElimina
        '
        Me.colElimina.Description = "Elimina dettaglio"
        Me.colElimina.HeaderText = "Elimina"
        Me.colElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.colElimina.Name = "colElimina"
        Me.colElimina.ReadOnly = True
        Me.colElimina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colElimina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colElimina.Width = 60
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDDocumento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID Doc."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "NRiga"
        Me.DataGridViewTextBoxColumn3.HeaderText = "NRiga"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TipoDettaglio"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tipo Dettaglio"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "CodiceTipo"
        Me.DataGridViewTextBoxColumn5.HeaderText = "CodiceTipo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CodiceValore"
        Me.DataGridViewTextBoxColumn6.HeaderText = "CodiceValore"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TipoDato"
        Me.DataGridViewTextBoxColumn7.HeaderText = "TipoDato"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "RiferimentoTesto"
        Me.DataGridViewTextBoxColumn8.HeaderText = "RiferimentoTesto"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "RiferimentoNumero"
        Me.DataGridViewTextBoxColumn9.HeaderText = "RiferimentoNumero"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "RiferimentoData"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn10.HeaderText = "RiferimentoData"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'frmAddCampi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(533, 334)
        Me.Controls.Add(Me.TabAltriCampi)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCampi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiungi campi"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabAltriCampi.ResumeLayout(False)
        Me.TabCodArticolo.ResumeLayout(False)
        Me.TabCodArticolo.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabAltriDatiGestionale.ResumeLayout(False)
        Me.TabAltriDatiGestionale.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabElenco.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtIDRiga As TextBox
    Friend WithEvents txtIndex As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TabAltriCampi As TabControl
    Friend WithEvents TabCodArticolo As TabPage
    Friend WithEvents TabAltriDatiGestionale As TabPage
    Friend WithEvents lblTipologia As Label
    Friend WithEvents txtCodiceValore As TextBox
    Friend WithEvents txtCodiceTipo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnSaveDatiCodArt As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnEsci2 As Button
    Friend WithEvents btnSaveDatiGestionale As Button
    Friend WithEvents TabElenco As TabPage
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnEsci3 As Button
    Friend WithEvents btnAggiungi As Button
    Friend WithEvents dgElenco As DataGridView
    Friend WithEvents txtRiferimentoNumero As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtRiferimentoTesto As TextBox
    Friend WithEvents txtTipoDato As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dteRiferimentoData As DateTimePicker
    Friend WithEvents txtID As TextBox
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
    Friend WithEvents txtRifData As MaskedTextBox
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents colIDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents colNRiga As DataGridViewTextBoxColumn
    Friend WithEvents colTipoDettaglio As DataGridViewTextBoxColumn
    Friend WithEvents colCodiceTipo As DataGridViewTextBoxColumn
    Friend WithEvents colCodiceValore As DataGridViewTextBoxColumn
    Friend WithEvents colTipoDato As DataGridViewTextBoxColumn
    Friend WithEvents colRiferimentoTesto As DataGridViewTextBoxColumn
    Friend WithEvents colRiferimentoNumero As DataGridViewTextBoxColumn
    Friend WithEvents colRiferimentoData As DataGridViewTextBoxColumn
    Friend WithEvents colModifica As DataGridViewImageColumn
    Friend WithEvents colElimina As DataGridViewImageColumn
End Class
