<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCodFiscale
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCodFiscale))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodiceFiscale = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCognome = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtProvincia = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCodiceCatasto = New System.Windows.Forms.TextBox()
        Me.txtDataDiNascita = New System.Windows.Forms.MaskedTextBox()
        Me.txtCodFIscDaControllare = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.cmbSesso = New System.Windows.Forms.ComboBox()
        Me.lnkCopiaCF = New System.Windows.Forms.LinkLabel()
        Me.dteDataNascita = New System.Windows.Forms.DateTimePicker()
        Me.PanTop = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PanBottom = New System.Windows.Forms.Panel()
        Me.btnVerificaCF = New System.Windows.Forms.Button()
        Me.btnCalcola = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.txtCercaXComune = New System.Windows.Forms.TextBox()
        Me.btnApriDlgComuni = New System.Windows.Forms.Button()
        Me.panComuni = New System.Windows.Forms.Panel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanTop.SuspendLayout()
        Me.PanBottom.SuspendLayout()
        Me.panComuni.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(353, 222)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 34)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "DATA DI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NASCITA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "CODICE FISCALE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodiceFiscale
        '
        Me.txtCodiceFiscale.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtCodiceFiscale.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodiceFiscale.Location = New System.Drawing.Point(120, 66)
        Me.txtCodiceFiscale.MaxLength = 16
        Me.txtCodiceFiscale.Name = "txtCodiceFiscale"
        Me.txtCodiceFiscale.ReadOnly = True
        Me.txtCodiceFiscale.Size = New System.Drawing.Size(431, 25)
        Me.txtCodiceFiscale.TabIndex = 0
        Me.txtCodiceFiscale.TabStop = False
        Me.txtCodiceFiscale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(64, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 17)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "NOME"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCognome
        '
        Me.txtCognome.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtCognome.Location = New System.Drawing.Point(120, 105)
        Me.txtCognome.MaxLength = 16
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(432, 25)
        Me.txtCognome.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(32, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 17)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "COGNOME"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNome
        '
        Me.txtNome.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtNome.Location = New System.Drawing.Point(120, 144)
        Me.txtNome.MaxLength = 16
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(283, 25)
        Me.txtNome.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(409, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "SESSO"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(43, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "COMUNE"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(27, 222)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 34)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "PROVINCIA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(SIGLA)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtProvincia.Location = New System.Drawing.Point(120, 227)
        Me.txtProvincia.MaxLength = 3
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.ReadOnly = True
        Me.txtProvincia.Size = New System.Drawing.Size(56, 25)
        Me.txtProvincia.TabIndex = 7
        Me.txtProvincia.TabStop = False
        Me.txtProvincia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(182, 222)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 34)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "CODICE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CATASTO"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodiceCatasto
        '
        Me.txtCodiceCatasto.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtCodiceCatasto.Location = New System.Drawing.Point(267, 227)
        Me.txtCodiceCatasto.MaxLength = 4
        Me.txtCodiceCatasto.Name = "txtCodiceCatasto"
        Me.txtCodiceCatasto.ReadOnly = True
        Me.txtCodiceCatasto.Size = New System.Drawing.Size(73, 25)
        Me.txtCodiceCatasto.TabIndex = 8
        Me.txtCodiceCatasto.TabStop = False
        '
        'txtDataDiNascita
        '
        Me.txtDataDiNascita.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtDataDiNascita.Location = New System.Drawing.Point(432, 227)
        Me.txtDataDiNascita.Mask = "00/00/0000"
        Me.txtDataDiNascita.Name = "txtDataDiNascita"
        Me.txtDataDiNascita.Size = New System.Drawing.Size(100, 25)
        Me.txtDataDiNascita.TabIndex = 9
        Me.txtDataDiNascita.ValidatingType = GetType(Date)
        '
        'txtCodFIscDaControllare
        '
        Me.txtCodFIscDaControllare.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtCodFIscDaControllare.Location = New System.Drawing.Point(106, 9)
        Me.txtCodFIscDaControllare.MaxLength = 16
        Me.txtCodFIscDaControllare.Name = "txtCodFIscDaControllare"
        Me.txtCodFIscDaControllare.Size = New System.Drawing.Size(209, 25)
        Me.txtCodFIscDaControllare.TabIndex = 14
        Me.txtCodFIscDaControllare.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(358, 51)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(107, 13)
        Me.LinkLabel1.TabIndex = 30
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Carica dati esempio"
        Me.LinkLabel1.Visible = False
        '
        'cmbSesso
        '
        Me.cmbSesso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSesso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmbSesso.FormattingEnabled = True
        Me.cmbSesso.Items.AddRange(New Object() {"M", "F"})
        Me.cmbSesso.Location = New System.Drawing.Point(474, 144)
        Me.cmbSesso.Name = "cmbSesso"
        Me.cmbSesso.Size = New System.Drawing.Size(67, 24)
        Me.cmbSesso.TabIndex = 3
        '
        'lnkCopiaCF
        '
        Me.lnkCopiaCF.AutoSize = True
        Me.lnkCopiaCF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkCopiaCF.Location = New System.Drawing.Point(467, 51)
        Me.lnkCopiaCF.Name = "lnkCopiaCF"
        Me.lnkCopiaCF.Size = New System.Drawing.Size(75, 13)
        Me.lnkCopiaCF.TabIndex = 32
        Me.lnkCopiaCF.TabStop = True
        Me.lnkCopiaCF.Text = "Copia Codice"
        Me.lnkCopiaCF.Visible = False
        '
        'dteDataNascita
        '
        Me.dteDataNascita.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataNascita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataNascita.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dteDataNascita.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataNascita.Location = New System.Drawing.Point(532, 227)
        Me.dteDataNascita.Name = "dteDataNascita"
        Me.dteDataNascita.Size = New System.Drawing.Size(19, 25)
        Me.dteDataNascita.TabIndex = 10
        Me.dteDataNascita.TabStop = False
        '
        'PanTop
        '
        Me.PanTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanTop.Controls.Add(Me.TextBox1)
        Me.PanTop.Controls.Add(Me.Label9)
        Me.PanTop.Location = New System.Drawing.Point(9, 6)
        Me.PanTop.Name = "PanTop"
        Me.PanTop.Size = New System.Drawing.Size(550, 41)
        Me.PanTop.TabIndex = 112
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(34, 15)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(33, 22)
        Me.TextBox1.TabIndex = 715
        Me.TextBox1.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(150, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(250, 32)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Calcolo Codice Fiscale"
        '
        'PanBottom
        '
        Me.PanBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanBottom.Controls.Add(Me.btnVerificaCF)
        Me.PanBottom.Controls.Add(Me.btnCalcola)
        Me.PanBottom.Controls.Add(Me.btnChiudi)
        Me.PanBottom.Controls.Add(Me.txtCodFIscDaControllare)
        Me.PanBottom.Location = New System.Drawing.Point(9, 267)
        Me.PanBottom.Name = "PanBottom"
        Me.PanBottom.Size = New System.Drawing.Size(550, 41)
        Me.PanBottom.TabIndex = 113
        '
        'btnVerificaCF
        '
        Me.btnVerificaCF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerificaCF.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVerificaCF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVerificaCF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVerificaCF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerificaCF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerificaCF.ForeColor = System.Drawing.Color.Black
        Me.btnVerificaCF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerificaCF.Location = New System.Drawing.Point(8, 5)
        Me.btnVerificaCF.Name = "btnVerificaCF"
        Me.btnVerificaCF.Size = New System.Drawing.Size(90, 30)
        Me.btnVerificaCF.TabIndex = 733
        Me.btnVerificaCF.Text = "Verifica CF"
        Me.btnVerificaCF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerificaCF.UseVisualStyleBackColor = False
        '
        'btnCalcola
        '
        Me.btnCalcola.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcola.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCalcola.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCalcola.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalcola.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalcola.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcola.ForeColor = System.Drawing.Color.Black
        Me.btnCalcola.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnCalcola.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalcola.Location = New System.Drawing.Point(362, 5)
        Me.btnCalcola.Name = "btnCalcola"
        Me.btnCalcola.Size = New System.Drawing.Size(90, 30)
        Me.btnCalcola.TabIndex = 732
        Me.btnCalcola.Text = "Calcola"
        Me.btnCalcola.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCalcola.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.w10_exit_22px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(452, 5)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(90, 30)
        Me.btnChiudi.TabIndex = 733
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'txtCercaXComune
        '
        Me.txtCercaXComune.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXComune.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtCercaXComune.Location = New System.Drawing.Point(1, 7)
        Me.txtCercaXComune.Name = "txtCercaXComune"
        Me.txtCercaXComune.ReadOnly = True
        Me.txtCercaXComune.Size = New System.Drawing.Size(283, 25)
        Me.txtCercaXComune.TabIndex = 5
        '
        'btnApriDlgComuni
        '
        Me.btnApriDlgComuni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgComuni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgComuni.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgComuni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgComuni.Location = New System.Drawing.Point(284, 7)
        Me.btnApriDlgComuni.Name = "btnApriDlgComuni"
        Me.btnApriDlgComuni.Size = New System.Drawing.Size(19, 25)
        Me.btnApriDlgComuni.TabIndex = 6
        Me.btnApriDlgComuni.TabStop = False
        Me.btnApriDlgComuni.Text = "v"
        Me.btnApriDlgComuni.UseVisualStyleBackColor = True
        '
        'panComuni
        '
        Me.panComuni.Controls.Add(Me.txtCercaXComune)
        Me.panComuni.Controls.Add(Me.btnApriDlgComuni)
        Me.panComuni.Location = New System.Drawing.Point(119, 178)
        Me.panComuni.Name = "panComuni"
        Me.panComuni.Size = New System.Drawing.Size(422, 36)
        Me.panComuni.TabIndex = 4
        Me.panComuni.TabStop = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "CodiceAT"
        Me.DataGridViewTextBoxColumn1.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Codice Catasto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodISO"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Provincia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn3.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Luogo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 195
        '
        'frmCodFiscale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(568, 315)
        Me.Controls.Add(Me.panComuni)
        Me.Controls.Add(Me.PanBottom)
        Me.Controls.Add(Me.dteDataNascita)
        Me.Controls.Add(Me.lnkCopiaCF)
        Me.Controls.Add(Me.cmbSesso)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.txtDataDiNascita)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtCodiceCatasto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtProvincia)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCognome)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCodiceFiscale)
        Me.Controls.Add(Me.PanTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCodFiscale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Genera Codice Fiscale Italiano/Estero"
        Me.PanTop.ResumeLayout(False)
        Me.PanTop.PerformLayout()
        Me.PanBottom.ResumeLayout(False)
        Me.PanBottom.PerformLayout()
        Me.panComuni.ResumeLayout(False)
        Me.panComuni.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodiceFiscale As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCognome As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCodiceCatasto As System.Windows.Forms.TextBox
    Friend WithEvents txtDataDiNascita As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCodFIscDaControllare As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbSesso As System.Windows.Forms.ComboBox
    Friend WithEvents lnkCopiaCF As System.Windows.Forms.LinkLabel
    Friend WithEvents dteDataNascita As System.Windows.Forms.DateTimePicker
    Friend WithEvents PanTop As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PanBottom As System.Windows.Forms.Panel
    Friend WithEvents txtCercaXComune As System.Windows.Forms.TextBox
    Friend WithEvents btnApriDlgComuni As System.Windows.Forms.Button
    Friend WithEvents panComuni As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnCalcola As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnVerificaCF As System.Windows.Forms.Button
End Class
