Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class insMisureArt
    Inherits System.Windows.Forms.Form

    'Form override dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(insMisureArt))
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtMIsuraH = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPrzVenditaNoSc = New System.Windows.Forms.TextBox()
        Me.txtPrzVenditaIvatoNoSc = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblMisura = New System.Windows.Forms.Label()
        Me.txtPrzUnitVenditaIvato = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblTipoMIsura = New System.Windows.Forms.Label()
        Me.txtPrzUnitVendita = New System.Windows.Forms.TextBox()
        Me.chkRiportaDimensInDescrArt = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMisuraTotInserita = New System.Windows.Forms.TextBox()
        Me.txtMIsuraL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDescrArticolo = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMisuraMinimDaFatt = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.grpPrzListino = New System.Windows.Forms.GroupBox()
        Me.txtPrzVen4Dec = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPrzListinoIvato = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPrzListinoUnit = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtQuantità = New System.Windows.Forms.TextBox()
        Me.txtSconto5 = New System.Windows.Forms.TextBox()
        Me.txtSconto1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSconto3 = New System.Windows.Forms.TextBox()
        Me.txtSconto4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSconto2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPrzScIvato = New System.Windows.Forms.TextBox()
        Me.txtPrzUniScontato = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkRiportaPrzScontInDescrArt = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnInsInDoc = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grpPrzListino.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(143, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.TabIndex = 667
        Me.Label24.Text = "Altezza (H)"
        '
        'txtMIsuraH
        '
        Me.txtMIsuraH.AcceptsReturn = True
        Me.txtMIsuraH.AcceptsTab = True
        Me.txtMIsuraH.BackColor = System.Drawing.SystemColors.Window
        Me.txtMIsuraH.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtMIsuraH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMIsuraH.Location = New System.Drawing.Point(126, 36)
        Me.txtMIsuraH.Name = "txtMIsuraH"
        Me.txtMIsuraH.Size = New System.Drawing.Size(95, 22)
        Me.txtMIsuraH.TabIndex = 2
        Me.txtMIsuraH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(5, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(592, 30)
        Me.Label4.TabIndex = 669
        Me.Label4.Text = "Gestione del calcolo del prezzo finale in base alle misure"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblMisura)
        Me.GroupBox1.Controls.Add(Me.txtPrzUnitVenditaIvato)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lblTipoMIsura)
        Me.GroupBox1.Controls.Add(Me.txtPrzUnitVendita)
        Me.GroupBox1.Controls.Add(Me.chkRiportaDimensInDescrArt)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtMisuraTotInserita)
        Me.GroupBox1.Controls.Add(Me.txtMIsuraL)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtMIsuraH)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 285)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 198)
        Me.GroupBox1.TabIndex = 670
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inserimento misure prodotto"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtPrzVenditaNoSc)
        Me.GroupBox2.Controls.Add(Me.txtPrzVenditaIvatoNoSc)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 129)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(289, 62)
        Me.GroupBox2.TabIndex = 726
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Prezzo vendita non scontato"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(174, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 13)
        Me.Label19.TabIndex = 727
        Me.Label19.Text = "Prz. Vendita ivato"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(30, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 727
        Me.Label9.Text = "Prz. Vendita"
        '
        'txtPrzVenditaNoSc
        '
        Me.txtPrzVenditaNoSc.AcceptsReturn = True
        Me.txtPrzVenditaNoSc.AcceptsTab = True
        Me.txtPrzVenditaNoSc.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzVenditaNoSc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrzVenditaNoSc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzVenditaNoSc.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzVenditaNoSc.Location = New System.Drawing.Point(10, 36)
        Me.txtPrzVenditaNoSc.Name = "txtPrzVenditaNoSc"
        Me.txtPrzVenditaNoSc.ReadOnly = True
        Me.txtPrzVenditaNoSc.Size = New System.Drawing.Size(107, 15)
        Me.txtPrzVenditaNoSc.TabIndex = 681
        Me.txtPrzVenditaNoSc.TabStop = False
        Me.txtPrzVenditaNoSc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrzVenditaIvatoNoSc
        '
        Me.txtPrzVenditaIvatoNoSc.AcceptsReturn = True
        Me.txtPrzVenditaIvatoNoSc.AcceptsTab = True
        Me.txtPrzVenditaIvatoNoSc.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzVenditaIvatoNoSc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrzVenditaIvatoNoSc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzVenditaIvatoNoSc.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzVenditaIvatoNoSc.Location = New System.Drawing.Point(168, 36)
        Me.txtPrzVenditaIvatoNoSc.Name = "txtPrzVenditaIvatoNoSc"
        Me.txtPrzVenditaIvatoNoSc.ReadOnly = True
        Me.txtPrzVenditaIvatoNoSc.Size = New System.Drawing.Size(107, 15)
        Me.txtPrzVenditaIvatoNoSc.TabIndex = 682
        Me.txtPrzVenditaIvatoNoSc.TabStop = False
        Me.txtPrzVenditaIvatoNoSc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(181, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 13)
        Me.Label8.TabIndex = 680
        Me.Label8.Text = "Prezzo Calcolato ->>"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(433, 86)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 13)
        Me.Label18.TabIndex = 679
        Me.Label18.Text = "Prz. Vendita ivato"
        '
        'lblMisura
        '
        Me.lblMisura.AutoSize = True
        Me.lblMisura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMisura.Location = New System.Drawing.Point(424, 61)
        Me.lblMisura.Name = "lblMisura"
        Me.lblMisura.Size = New System.Drawing.Size(15, 13)
        Me.lblMisura.TabIndex = 677
        Me.lblMisura.Text = "--"
        '
        'txtPrzUnitVenditaIvato
        '
        Me.txtPrzUnitVenditaIvato.AcceptsReturn = True
        Me.txtPrzUnitVenditaIvato.AcceptsTab = True
        Me.txtPrzUnitVenditaIvato.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtPrzUnitVenditaIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzUnitVenditaIvato.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzUnitVenditaIvato.Location = New System.Drawing.Point(427, 102)
        Me.txtPrzUnitVenditaIvato.Name = "txtPrzUnitVenditaIvato"
        Me.txtPrzUnitVenditaIvato.ReadOnly = True
        Me.txtPrzUnitVenditaIvato.Size = New System.Drawing.Size(107, 22)
        Me.txtPrzUnitVenditaIvato.TabIndex = 5
        Me.txtPrzUnitVenditaIvato.TabStop = False
        Me.txtPrzUnitVenditaIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(329, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 13)
        Me.Label17.TabIndex = 678
        Me.Label17.Text = "Prz. Vendita"
        '
        'lblTipoMIsura
        '
        Me.lblTipoMIsura.AutoSize = True
        Me.lblTipoMIsura.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoMIsura.Location = New System.Drawing.Point(354, 61)
        Me.lblTipoMIsura.Name = "lblTipoMIsura"
        Me.lblTipoMIsura.Size = New System.Drawing.Size(71, 13)
        Me.lblTipoMIsura.TabIndex = 676
        Me.lblTipoMIsura.Text = "Tipo Misura:"
        Me.lblTipoMIsura.Visible = False
        '
        'txtPrzUnitVendita
        '
        Me.txtPrzUnitVendita.AcceptsReturn = True
        Me.txtPrzUnitVendita.AcceptsTab = True
        Me.txtPrzUnitVendita.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtPrzUnitVendita.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzUnitVendita.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzUnitVendita.Location = New System.Drawing.Point(309, 102)
        Me.txtPrzUnitVendita.Name = "txtPrzUnitVendita"
        Me.txtPrzUnitVendita.ReadOnly = True
        Me.txtPrzUnitVendita.Size = New System.Drawing.Size(107, 22)
        Me.txtPrzUnitVendita.TabIndex = 4
        Me.txtPrzUnitVendita.TabStop = False
        Me.txtPrzUnitVendita.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkRiportaDimensInDescrArt
        '
        Me.chkRiportaDimensInDescrArt.AutoSize = True
        Me.chkRiportaDimensInDescrArt.Checked = True
        Me.chkRiportaDimensInDescrArt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRiportaDimensInDescrArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRiportaDimensInDescrArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRiportaDimensInDescrArt.Location = New System.Drawing.Point(6, 64)
        Me.chkRiportaDimensInDescrArt.Name = "chkRiportaDimensInDescrArt"
        Me.chkRiportaDimensInDescrArt.Size = New System.Drawing.Size(289, 17)
        Me.chkRiportaDimensInDescrArt.TabIndex = 675
        Me.chkRiportaDimensInDescrArt.Text = "Riporta le dimensioni nella descrizione dell'articolo"
        Me.chkRiportaDimensInDescrArt.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(227, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 674
        Me.Label6.Text = "="
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(107, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 673
        Me.Label5.Text = "X"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(349, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 13)
        Me.Label3.TabIndex = 672
        Me.Label3.Text = "Misura totale inserita"
        '
        'txtMisuraTotInserita
        '
        Me.txtMisuraTotInserita.AcceptsReturn = True
        Me.txtMisuraTotInserita.AcceptsTab = True
        Me.txtMisuraTotInserita.BackColor = System.Drawing.SystemColors.Info
        Me.txtMisuraTotInserita.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtMisuraTotInserita.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMisuraTotInserita.Location = New System.Drawing.Point(331, 36)
        Me.txtMisuraTotInserita.Name = "txtMisuraTotInserita"
        Me.txtMisuraTotInserita.ReadOnly = True
        Me.txtMisuraTotInserita.Size = New System.Drawing.Size(153, 22)
        Me.txtMisuraTotInserita.TabIndex = 3
        Me.txtMisuraTotInserita.TabStop = False
        Me.txtMisuraTotInserita.Text = "0"
        Me.txtMisuraTotInserita.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMIsuraL
        '
        Me.txtMIsuraL.AcceptsReturn = True
        Me.txtMIsuraL.AcceptsTab = True
        Me.txtMIsuraL.BackColor = System.Drawing.SystemColors.Window
        Me.txtMIsuraL.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtMIsuraL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMIsuraL.Location = New System.Drawing.Point(6, 36)
        Me.txtMIsuraL.Name = "txtMIsuraL"
        Me.txtMIsuraL.Size = New System.Drawing.Size(95, 22)
        Me.txtMIsuraL.TabIndex = 1
        Me.txtMIsuraL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 669
        Me.Label1.Text = "Larghezza (L)"
        '
        'lblDescrArticolo
        '
        Me.lblDescrArticolo.BackColor = System.Drawing.SystemColors.Info
        Me.lblDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblDescrArticolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDescrArticolo.Location = New System.Drawing.Point(6, 27)
        Me.lblDescrArticolo.Name = "lblDescrArticolo"
        Me.lblDescrArticolo.Size = New System.Drawing.Size(273, 65)
        Me.lblDescrArticolo.TabIndex = 580
        Me.lblDescrArticolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtMisuraMinimDaFatt)
        Me.GroupBox3.Location = New System.Drawing.Point(309, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 73)
        Me.GroupBox3.TabIndex = 672
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "DImensioni minime da fatturare per questo prodotto"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(86, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 670
        Me.Label2.Text = "Misura minim."
        '
        'txtMisuraMinimDaFatt
        '
        Me.txtMisuraMinimDaFatt.AcceptsReturn = True
        Me.txtMisuraMinimDaFatt.AcceptsTab = True
        Me.txtMisuraMinimDaFatt.BackColor = System.Drawing.SystemColors.Info
        Me.txtMisuraMinimDaFatt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtMisuraMinimDaFatt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMisuraMinimDaFatt.Location = New System.Drawing.Point(45, 45)
        Me.txtMisuraMinimDaFatt.Name = "txtMisuraMinimDaFatt"
        Me.txtMisuraMinimDaFatt.ReadOnly = True
        Me.txtMisuraMinimDaFatt.Size = New System.Drawing.Size(153, 22)
        Me.txtMisuraMinimDaFatt.TabIndex = 668
        Me.txtMisuraMinimDaFatt.TabStop = False
        Me.txtMisuraMinimDaFatt.Text = "0"
        Me.txtMisuraMinimDaFatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.lblDescrArticolo)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 38)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(592, 100)
        Me.GroupBox4.TabIndex = 673
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Info Articolo"
        '
        'grpPrzListino
        '
        Me.grpPrzListino.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grpPrzListino.Controls.Add(Me.txtPrzVen4Dec)
        Me.grpPrzListino.Controls.Add(Me.Label11)
        Me.grpPrzListino.Controls.Add(Me.txtPrzListinoIvato)
        Me.grpPrzListino.Controls.Add(Me.Label10)
        Me.grpPrzListino.Controls.Add(Me.txtPrzListinoUnit)
        Me.grpPrzListino.Location = New System.Drawing.Point(5, 144)
        Me.grpPrzListino.Name = "grpPrzListino"
        Me.grpPrzListino.Size = New System.Drawing.Size(255, 135)
        Me.grpPrzListino.TabIndex = 673
        Me.grpPrzListino.TabStop = False
        Me.grpPrzListino.Text = "Prezzo listino al metro quadro"
        '
        'txtPrzVen4Dec
        '
        Me.txtPrzVen4Dec.AcceptsReturn = True
        Me.txtPrzVen4Dec.AcceptsTab = True
        Me.txtPrzVen4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzVen4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzVen4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzVen4Dec.Location = New System.Drawing.Point(115, 39)
        Me.txtPrzVen4Dec.Name = "txtPrzVen4Dec"
        Me.txtPrzVen4Dec.Size = New System.Drawing.Size(15, 22)
        Me.txtPrzVen4Dec.TabIndex = 688
        Me.txtPrzVen4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzVen4Dec.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(139, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 13)
        Me.Label11.TabIndex = 681
        Me.Label11.Text = "Prz. Unitario Ivato"
        '
        'txtPrzListinoIvato
        '
        Me.txtPrzListinoIvato.AcceptsReturn = True
        Me.txtPrzListinoIvato.AcceptsTab = True
        Me.txtPrzListinoIvato.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrzListinoIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzListinoIvato.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzListinoIvato.Location = New System.Drawing.Point(133, 37)
        Me.txtPrzListinoIvato.Name = "txtPrzListinoIvato"
        Me.txtPrzListinoIvato.Size = New System.Drawing.Size(107, 22)
        Me.txtPrzListinoIvato.TabIndex = 2
        Me.txtPrzListinoIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 679
        Me.Label10.Text = "Prz. Unitario"
        '
        'txtPrzListinoUnit
        '
        Me.txtPrzListinoUnit.AcceptsReturn = True
        Me.txtPrzListinoUnit.AcceptsTab = True
        Me.txtPrzListinoUnit.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrzListinoUnit.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzListinoUnit.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzListinoUnit.Location = New System.Drawing.Point(6, 37)
        Me.txtPrzListinoUnit.Name = "txtPrzListinoUnit"
        Me.txtPrzListinoUnit.Size = New System.Drawing.Size(107, 22)
        Me.txtPrzListinoUnit.TabIndex = 1
        Me.txtPrzListinoUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(306, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 675
        Me.Label7.Text = "Quantità"
        '
        'txtQuantità
        '
        Me.txtQuantità.AcceptsReturn = True
        Me.txtQuantità.AcceptsTab = True
        Me.txtQuantità.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQuantità.BackColor = System.Drawing.SystemColors.Window
        Me.txtQuantità.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantità.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantità.Location = New System.Drawing.Point(286, 19)
        Me.txtQuantità.Name = "txtQuantità"
        Me.txtQuantità.Size = New System.Drawing.Size(85, 22)
        Me.txtQuantità.TabIndex = 13
        Me.txtQuantità.Text = "1"
        Me.txtQuantità.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSconto5
        '
        Me.txtSconto5.AcceptsReturn = True
        Me.txtSconto5.AcceptsTab = True
        Me.txtSconto5.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto5.Location = New System.Drawing.Point(252, 37)
        Me.txtSconto5.Name = "txtSconto5"
        Me.txtSconto5.Size = New System.Drawing.Size(47, 22)
        Me.txtSconto5.TabIndex = 10
        Me.txtSconto5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSconto1
        '
        Me.txtSconto1.AcceptsReturn = True
        Me.txtSconto1.AcceptsTab = True
        Me.txtSconto1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto1.Location = New System.Drawing.Point(36, 37)
        Me.txtSconto1.Name = "txtSconto1"
        Me.txtSconto1.Size = New System.Drawing.Size(47, 22)
        Me.txtSconto1.TabIndex = 6
        Me.txtSconto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(251, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 687
        Me.Label16.Text = "Sc. 5%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 679
        Me.Label12.Text = "Sc. 1 %"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(94, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 681
        Me.Label13.Text = "Sc. 2 %"
        '
        'txtSconto3
        '
        Me.txtSconto3.AcceptsReturn = True
        Me.txtSconto3.AcceptsTab = True
        Me.txtSconto3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto3.Location = New System.Drawing.Point(144, 37)
        Me.txtSconto3.Name = "txtSconto3"
        Me.txtSconto3.Size = New System.Drawing.Size(47, 22)
        Me.txtSconto3.TabIndex = 8
        Me.txtSconto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSconto4
        '
        Me.txtSconto4.AcceptsReturn = True
        Me.txtSconto4.AcceptsTab = True
        Me.txtSconto4.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto4.Location = New System.Drawing.Point(198, 37)
        Me.txtSconto4.Name = "txtSconto4"
        Me.txtSconto4.Size = New System.Drawing.Size(47, 22)
        Me.txtSconto4.TabIndex = 9
        Me.txtSconto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(202, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 13)
        Me.Label15.TabIndex = 685
        Me.Label15.Text = "Sc. 4 %"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(148, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 683
        Me.Label14.Text = "Sc. 3 %"
        '
        'txtSconto2
        '
        Me.txtSconto2.AcceptsReturn = True
        Me.txtSconto2.AcceptsTab = True
        Me.txtSconto2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto2.Location = New System.Drawing.Point(90, 37)
        Me.txtSconto2.Name = "txtSconto2"
        Me.txtSconto2.Size = New System.Drawing.Size(47, 22)
        Me.txtSconto2.TabIndex = 7
        Me.txtSconto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(176, 61)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 13)
        Me.Label22.TabIndex = 701
        Me.Label22.Text = "Prz. Scontato Ivato"
        '
        'txtPrzScIvato
        '
        Me.txtPrzScIvato.AcceptsReturn = True
        Me.txtPrzScIvato.AcceptsTab = True
        Me.txtPrzScIvato.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtPrzScIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzScIvato.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzScIvato.Location = New System.Drawing.Point(173, 77)
        Me.txtPrzScIvato.Name = "txtPrzScIvato"
        Me.txtPrzScIvato.ReadOnly = True
        Me.txtPrzScIvato.Size = New System.Drawing.Size(107, 22)
        Me.txtPrzScIvato.TabIndex = 12
        Me.txtPrzScIvato.TabStop = False
        Me.txtPrzScIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrzUniScontato
        '
        Me.txtPrzUniScontato.AcceptsReturn = True
        Me.txtPrzUniScontato.AcceptsTab = True
        Me.txtPrzUniScontato.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtPrzUniScontato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzUniScontato.ForeColor = System.Drawing.Color.Navy
        Me.txtPrzUniScontato.Location = New System.Drawing.Point(60, 77)
        Me.txtPrzUniScontato.Name = "txtPrzUniScontato"
        Me.txtPrzUniScontato.ReadOnly = True
        Me.txtPrzUniScontato.Size = New System.Drawing.Size(107, 22)
        Me.txtPrzUniScontato.TabIndex = 11
        Me.txtPrzUniScontato.TabStop = False
        Me.txtPrzUniScontato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(62, 61)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 13)
        Me.Label23.TabIndex = 699
        Me.Label23.Text = "Prz. Unit. Scontato"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.chkRiportaPrzScontInDescrArt)
        Me.GroupBox5.Controls.Add(Me.txtSconto3)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.txtSconto2)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.txtSconto5)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.txtSconto4)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.txtPrzScIvato)
        Me.GroupBox5.Controls.Add(Me.txtSconto1)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txtPrzUniScontato)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Location = New System.Drawing.Point(265, 144)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(332, 135)
        Me.GroupBox5.TabIndex = 702
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sconto applicato"
        '
        'chkRiportaPrzScontInDescrArt
        '
        Me.chkRiportaPrzScontInDescrArt.AutoSize = True
        Me.chkRiportaPrzScontInDescrArt.Checked = True
        Me.chkRiportaPrzScontInDescrArt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRiportaPrzScontInDescrArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRiportaPrzScontInDescrArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRiportaPrzScontInDescrArt.Location = New System.Drawing.Point(12, 106)
        Me.chkRiportaPrzScontInDescrArt.Name = "chkRiportaPrzScontInDescrArt"
        Me.chkRiportaPrzScontInDescrArt.Size = New System.Drawing.Size(309, 17)
        Me.chkRiportaPrzScontInDescrArt.TabIndex = 702
        Me.chkRiportaPrzScontInDescrArt.Text = "Riporta prezzo scontanto nella descrizione dell'articolo"
        Me.chkRiportaPrzScontInDescrArt.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.btnInsInDoc)
        Me.Panel2.Controls.Add(Me.txtQuantità)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(7, 491)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(592, 48)
        Me.Panel2.TabIndex = 725
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(486, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 36)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Esci"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnInsInDoc
        '
        Me.btnInsInDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsInDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsInDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsInDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsInDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsInDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsInDoc.ForeColor = System.Drawing.Color.Black
        Me.btnInsInDoc.Image = My.Resources.Resources.w10_add_32px
        Me.btnInsInDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsInDoc.Location = New System.Drawing.Point(386, 6)
        Me.btnInsInDoc.Name = "btnInsInDoc"
        Me.btnInsInDoc.Size = New System.Drawing.Size(100, 36)
        Me.btnInsInDoc.TabIndex = 2
        Me.btnInsInDoc.Text = "Inserisci"
        Me.btnInsInDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsInDoc.UseVisualStyleBackColor = False
        '
        'insMisureArt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(602, 544)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.grpPrzListino)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "insMisureArt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Misure prodotto"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.grpPrzListino.ResumeLayout(False)
        Me.grpPrzListino.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label24 As Label
    Friend WithEvents txtMIsuraH As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtMIsuraL As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblDescrArticolo As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtMisuraMinimDaFatt As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtMisuraTotInserita As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents chkRiportaDimensInDescrArt As CheckBox
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents Label7 As Label
    Friend WithEvents txtQuantità As TextBox
    Friend WithEvents txtPrzUnitVenditaIvato As TextBox
    Friend WithEvents grpPrzListino As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtPrzListinoIvato As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPrzListinoUnit As TextBox
    Friend WithEvents lblTipoMIsura As Label
    Friend WithEvents lblMisura As Label
    Friend WithEvents txtSconto5 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtSconto4 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtSconto3 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtSconto2 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtSconto1 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents txtPrzScIvato As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtPrzUniScontato As TextBox
    Friend WithEvents txtPrzVen4Dec As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtPrzUnitVendita As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtPrzVenditaIvatoNoSc As TextBox
    Friend WithEvents txtPrzVenditaNoSc As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents btnInsInDoc As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents chkRiportaPrzScontInDescrArt As CheckBox
End Class
