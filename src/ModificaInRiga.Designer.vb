<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ModificaInRiga
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ModificaInRiga))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPrzVenIvaCompr = New System.Windows.Forms.Label()
        Me.txtPrzVenditaIVATO = New System.Windows.Forms.TextBox()
        Me.lblPrzV = New System.Windows.Forms.Label()
        Me.txtPrezzoVendita = New System.Windows.Forms.TextBox()
        Me.cmbUM = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtSconto3 = New System.Windows.Forms.TextBox()
        Me.txtSconto2 = New System.Windows.Forms.TextBox()
        Me.txtSconto1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.txtTotIvato = New System.Windows.Forms.TextBox()
        Me.btnAggiornaRiga = New System.Windows.Forms.Button()
        Me.txtTotIVA = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIDCLiente = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtQtà = New System.Windows.Forms.TextBox()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmbTipoConto = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtTipologia = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnViewCat = New System.Windows.Forms.Button()
        Me.btnViewUM = New System.Windows.Forms.Button()
        Me.btnMagazzino = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSconto5 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSconto4 = New System.Windows.Forms.TextBox()
        Me.txtPrzVen4Dec = New System.Windows.Forms.TextBox()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnTipoConto = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 498
        Me.Label1.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(4, 22)
        Me.txtDescrizione.MaxLength = 4000
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescrizione.Size = New System.Drawing.Size(687, 141)
        Me.txtDescrizione.TabIndex = 2
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.BackColor = System.Drawing.Color.Lavender
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(10, 23)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(206, 21)
        Me.cmbCodiceIVA.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(10, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 501
        Me.Label5.Text = "Aliq. IVA (%)"
        '
        'lblPrzVenIvaCompr
        '
        Me.lblPrzVenIvaCompr.AutoSize = True
        Me.lblPrzVenIvaCompr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPrzVenIvaCompr.Location = New System.Drawing.Point(210, 7)
        Me.lblPrzVenIvaCompr.Name = "lblPrzVenIvaCompr"
        Me.lblPrzVenIvaCompr.Size = New System.Drawing.Size(126, 13)
        Me.lblPrzVenIvaCompr.TabIndex = 505
        Me.lblPrzVenIvaCompr.Text = "Prz.Vendita (Iva Inclusa)"
        '
        'txtPrzVenditaIVATO
        '
        Me.txtPrzVenditaIVATO.AcceptsReturn = True
        Me.txtPrzVenditaIVATO.AcceptsTab = True
        Me.txtPrzVenditaIVATO.BackColor = System.Drawing.Color.LightYellow
        Me.txtPrzVenditaIVATO.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzVenditaIVATO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzVenditaIVATO.Location = New System.Drawing.Point(212, 23)
        Me.txtPrzVenditaIVATO.Name = "txtPrzVenditaIVATO"
        Me.txtPrzVenditaIVATO.Size = New System.Drawing.Size(124, 22)
        Me.txtPrzVenditaIVATO.TabIndex = 9
        Me.txtPrzVenditaIVATO.Text = "0,00"
        Me.txtPrzVenditaIVATO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPrzV
        '
        Me.lblPrzV.AutoSize = True
        Me.lblPrzV.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPrzV.Location = New System.Drawing.Point(81, 7)
        Me.lblPrzV.Name = "lblPrzV"
        Me.lblPrzV.Size = New System.Drawing.Size(115, 13)
        Me.lblPrzV.TabIndex = 504
        Me.lblPrzV.Text = "Prz. Vendita (Iva escl.)"
        '
        'txtPrezzoVendita
        '
        Me.txtPrezzoVendita.AcceptsReturn = True
        Me.txtPrezzoVendita.AcceptsTab = True
        Me.txtPrezzoVendita.BackColor = System.Drawing.Color.Azure
        Me.txtPrezzoVendita.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoVendita.ForeColor = System.Drawing.Color.Blue
        Me.txtPrezzoVendita.Location = New System.Drawing.Point(82, 23)
        Me.txtPrezzoVendita.Name = "txtPrezzoVendita"
        Me.txtPrezzoVendita.Size = New System.Drawing.Size(115, 22)
        Me.txtPrezzoVendita.TabIndex = 8
        Me.txtPrezzoVendita.Text = "0,00"
        Me.txtPrezzoVendita.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbUM
        '
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUM.DisplayMember = "UM"
        Me.cmbUM.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(152, 192)
        Me.cmbUM.MaxLength = 10
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(77, 21)
        Me.cmbUM.TabIndex = 5
        Me.cmbUM.ValueMember = "UM"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(152, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 509
        Me.Label4.Text = "U.M."
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label64.Location = New System.Drawing.Point(476, 7)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(63, 13)
        Me.Label64.TabIndex = 515
        Me.Label64.Text = "% sconto 3"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label65.Location = New System.Drawing.Point(408, 7)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(63, 13)
        Me.Label65.TabIndex = 514
        Me.Label65.Text = "% sconto 2"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label66.Location = New System.Drawing.Point(347, 7)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(63, 13)
        Me.Label66.TabIndex = 513
        Me.Label66.Text = "% sconto 1"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSconto3
        '
        Me.txtSconto3.BackColor = System.Drawing.Color.White
        Me.txtSconto3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto3.Location = New System.Drawing.Point(475, 23)
        Me.txtSconto3.Name = "txtSconto3"
        Me.txtSconto3.Size = New System.Drawing.Size(61, 22)
        Me.txtSconto3.TabIndex = 12
        Me.txtSconto3.Text = "0"
        Me.txtSconto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSconto2
        '
        Me.txtSconto2.BackColor = System.Drawing.Color.White
        Me.txtSconto2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto2.Location = New System.Drawing.Point(411, 23)
        Me.txtSconto2.Name = "txtSconto2"
        Me.txtSconto2.Size = New System.Drawing.Size(61, 22)
        Me.txtSconto2.TabIndex = 11
        Me.txtSconto2.Text = "0"
        Me.txtSconto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSconto1
        '
        Me.txtSconto1.BackColor = System.Drawing.Color.White
        Me.txtSconto1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto1.Location = New System.Drawing.Point(347, 23)
        Me.txtSconto1.Name = "txtSconto1"
        Me.txtSconto1.Size = New System.Drawing.Size(61, 22)
        Me.txtSconto1.TabIndex = 10
        Me.txtSconto1.Text = "0"
        Me.txtSconto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(10, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 519
        Me.Label2.Text = "Codice"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.AcceptsReturn = True
        Me.txtCodArticolo.AcceptsTab = True
        Me.txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArticolo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodArticolo.Location = New System.Drawing.Point(10, 191)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(136, 22)
        Me.txtCodArticolo.TabIndex = 0
        Me.txtCodArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.txtTotIvato)
        Me.Panel1.Controls.Add(Me.btnAggiornaRiga)
        Me.Panel1.Controls.Add(Me.txtTotIVA)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtIDCLiente)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtTotImponibile)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Location = New System.Drawing.Point(3, 360)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(696, 50)
        Me.Panel1.TabIndex = 15
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(579, 6)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 583
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'txtTotIvato
        '
        Me.txtTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIvato.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotIvato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotIvato.Location = New System.Drawing.Point(317, 19)
        Me.txtTotIvato.Name = "txtTotIvato"
        Me.txtTotIvato.ReadOnly = True
        Me.txtTotIvato.Size = New System.Drawing.Size(110, 22)
        Me.txtTotIvato.TabIndex = 694
        Me.txtTotIvato.Text = "0,00"
        Me.txtTotIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAggiornaRiga
        '
        Me.btnAggiornaRiga.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiornaRiga.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiornaRiga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiornaRiga.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiornaRiga.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiornaRiga.ForeColor = System.Drawing.Color.Black
        Me.btnAggiornaRiga.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnAggiornaRiga.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiornaRiga.Location = New System.Drawing.Point(469, 6)
        Me.btnAggiornaRiga.Name = "btnAggiornaRiga"
        Me.btnAggiornaRiga.Size = New System.Drawing.Size(110, 40)
        Me.btnAggiornaRiga.TabIndex = 503
        Me.btnAggiornaRiga.Text = "Conferma"
        Me.btnAggiornaRiga.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiornaRiga.UseVisualStyleBackColor = False
        '
        'txtTotIVA
        '
        Me.txtTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotIVA.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotIVA.Location = New System.Drawing.Point(203, 19)
        Me.txtTotIVA.Name = "txtTotIVA"
        Me.txtTotIVA.ReadOnly = True
        Me.txtTotIVA.Size = New System.Drawing.Size(110, 22)
        Me.txtTotIVA.TabIndex = 698
        Me.txtTotIVA.TabStop = False
        Me.txtTotIVA.Text = "0,00"
        Me.txtTotIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(10, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 537
        Me.Label6.Text = "IDAnagrafica"
        Me.Label6.Visible = False
        '
        'txtIDCLiente
        '
        Me.txtIDCLiente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDCLiente.Location = New System.Drawing.Point(13, 21)
        Me.txtIDCLiente.Name = "txtIDCLiente"
        Me.txtIDCLiente.Size = New System.Drawing.Size(50, 22)
        Me.txtIDCLiente.TabIndex = 536
        Me.txtIDCLiente.TabStop = False
        Me.txtIDCLiente.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(88, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 13)
        Me.Label20.TabIndex = 697
        Me.Label20.Text = "Tot. Imponibile"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotImponibile.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotImponibile.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotImponibile.Location = New System.Drawing.Point(88, 19)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(110, 22)
        Me.txtTotImponibile.TabIndex = 696
        Me.txtTotImponibile.TabStop = False
        Me.txtTotImponibile.Text = "0,00"
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(316, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 13)
        Me.Label7.TabIndex = 695
        Me.Label7.Text = "Totale Riga Ivato"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(204, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 13)
        Me.Label21.TabIndex = 699
        Me.Label21.Text = "Totale IVA"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNumDoc
        '
        Me.txtNumDoc.AcceptsReturn = True
        Me.txtNumDoc.AcceptsTab = True
        Me.txtNumDoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumDoc.Location = New System.Drawing.Point(679, 31)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(12, 22)
        Me.txtNumDoc.TabIndex = 527
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumDoc.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label27.Location = New System.Drawing.Point(26, 7)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 13)
        Me.Label27.TabIndex = 525
        Me.Label27.Text = "Qtà"
        '
        'txtQtà
        '
        Me.txtQtà.AcceptsReturn = True
        Me.txtQtà.AcceptsTab = True
        Me.txtQtà.BackColor = System.Drawing.SystemColors.Window
        Me.txtQtà.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtQtà.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtà.Location = New System.Drawing.Point(8, 23)
        Me.txtQtà.Name = "txtQtà"
        Me.txtQtà.Size = New System.Drawing.Size(61, 22)
        Me.txtQtà.TabIndex = 7
        Me.txtQtà.Text = "1"
        Me.txtQtà.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.DisplayMember = "UM"
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(279, 192)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(156, 21)
        Me.cmbCategoria.TabIndex = 532
        Me.cmbCategoria.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(279, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 533
        Me.Label3.Text = "Categoria"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label51.Location = New System.Drawing.Point(267, 7)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(132, 13)
        Me.Label51.TabIndex = 540
        Me.Label51.Text = "Contabilità - Tipo Conto"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbTipoConto
        '
        Me.cmbTipoConto.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoConto.DisplayMember = "Descrizione"
        Me.cmbTipoConto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoConto.FormattingEnabled = True
        Me.cmbTipoConto.Location = New System.Drawing.Point(267, 23)
        Me.cmbTipoConto.Name = "cmbTipoConto"
        Me.cmbTipoConto.Size = New System.Drawing.Size(244, 21)
        Me.cmbTipoConto.TabIndex = 3
        Me.cmbTipoConto.ValueMember = "CodiceRegistro"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label58.Location = New System.Drawing.Point(587, 7)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(63, 13)
        Me.Label58.TabIndex = 544
        Me.Label58.Text = "Cod.Conto"
        '
        'txtIDConto
        '
        Me.txtIDConto.AcceptsReturn = True
        Me.txtIDConto.AcceptsTab = True
        Me.txtIDConto.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIDConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDConto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDConto.Location = New System.Drawing.Point(587, 23)
        Me.txtIDConto.MaxLength = 3276700
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.ReadOnly = True
        Me.txtIDConto.Size = New System.Drawing.Size(66, 22)
        Me.txtIDConto.TabIndex = 543
        Me.txtIDConto.TabStop = False
        Me.txtIDConto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label56.Location = New System.Drawing.Point(517, 7)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 13)
        Me.Label56.TabIndex = 542
        Me.Label56.Text = "Tipologia"
        '
        'txtTipologia
        '
        Me.txtTipologia.AcceptsReturn = True
        Me.txtTipologia.AcceptsTab = True
        Me.txtTipologia.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtTipologia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipologia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipologia.Location = New System.Drawing.Point(517, 23)
        Me.txtTipologia.MaxLength = 3276700
        Me.txtTipologia.Name = "txtTipologia"
        Me.txtTipologia.ReadOnly = True
        Me.txtTipologia.Size = New System.Drawing.Size(64, 22)
        Me.txtTipologia.TabIndex = 541
        Me.txtTipologia.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(485, 175)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 13)
        Me.Label8.TabIndex = 546
        Me.Label8.Text = "Magazzino di riferimento"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(485, 192)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(168, 21)
        Me.cmbMagazzino.TabIndex = 545
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.btnViewCat)
        Me.Panel2.Controls.Add(Me.btnViewUM)
        Me.Panel2.Controls.Add(Me.btnMagazzino)
        Me.Panel2.Controls.Add(Me.txtDescrizione)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtCodArticolo)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cmbCategoria)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.cmbUM)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cmbMagazzino)
        Me.Panel2.Location = New System.Drawing.Point(3, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(696, 225)
        Me.Panel2.TabIndex = 556
        '
        'btnViewCat
        '
        Me.btnViewCat.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewCat.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewCat.Location = New System.Drawing.Point(437, 187)
        Me.btnViewCat.Name = "btnViewCat"
        Me.btnViewCat.Size = New System.Drawing.Size(30, 30)
        Me.btnViewCat.TabIndex = 557
        Me.btnViewCat.UseVisualStyleBackColor = False
        '
        'btnViewUM
        '
        Me.btnViewUM.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewUM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewUM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewUM.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewUM.Location = New System.Drawing.Point(231, 187)
        Me.btnViewUM.Name = "btnViewUM"
        Me.btnViewUM.Size = New System.Drawing.Size(30, 30)
        Me.btnViewUM.TabIndex = 548
        Me.btnViewUM.UseVisualStyleBackColor = False
        '
        'btnMagazzino
        '
        Me.btnMagazzino.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMagazzino.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMagazzino.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMagazzino.Image = My.Resources.Resources.w10_search_25px
        Me.btnMagazzino.Location = New System.Drawing.Point(656, 187)
        Me.btnMagazzino.Name = "btnMagazzino"
        Me.btnMagazzino.Size = New System.Drawing.Size(30, 30)
        Me.btnMagazzino.TabIndex = 548
        Me.btnMagazzino.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.txtSconto5)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtSconto4)
        Me.Panel3.Controls.Add(Me.txtPrzVenditaIVATO)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.txtPrzVen4Dec)
        Me.Panel3.Controls.Add(Me.lblPrzVenIvaCompr)
        Me.Panel3.Controls.Add(Me.txtQtà)
        Me.Panel3.Controls.Add(Me.txtPrezzoVendita)
        Me.Panel3.Controls.Add(Me.lblPrzV)
        Me.Panel3.Controls.Add(Me.Label64)
        Me.Panel3.Controls.Add(Me.txtSconto2)
        Me.Panel3.Controls.Add(Me.Label65)
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.txtNumDoc)
        Me.Panel3.Controls.Add(Me.txtSconto1)
        Me.Panel3.Controls.Add(Me.txtSconto3)
        Me.Panel3.Location = New System.Drawing.Point(3, 294)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(696, 62)
        Me.Panel3.TabIndex = 557
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(604, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 560
        Me.Label11.Text = "% sconto 5"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSconto5
        '
        Me.txtSconto5.BackColor = System.Drawing.Color.White
        Me.txtSconto5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto5.Location = New System.Drawing.Point(602, 23)
        Me.txtSconto5.Name = "txtSconto5"
        Me.txtSconto5.Size = New System.Drawing.Size(61, 22)
        Me.txtSconto5.TabIndex = 558
        Me.txtSconto5.Text = "0"
        Me.txtSconto5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(540, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 559
        Me.Label10.Text = "% sconto 4"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSconto4
        '
        Me.txtSconto4.BackColor = System.Drawing.Color.White
        Me.txtSconto4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto4.Location = New System.Drawing.Point(538, 23)
        Me.txtSconto4.Name = "txtSconto4"
        Me.txtSconto4.Size = New System.Drawing.Size(61, 22)
        Me.txtSconto4.TabIndex = 557
        Me.txtSconto4.Text = "0"
        Me.txtSconto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrzVen4Dec
        '
        Me.txtPrzVen4Dec.AcceptsReturn = True
        Me.txtPrzVen4Dec.AcceptsTab = True
        Me.txtPrzVen4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzVen4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzVen4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzVen4Dec.Location = New System.Drawing.Point(678, 8)
        Me.txtPrzVen4Dec.Name = "txtPrzVen4Dec"
        Me.txtPrzVen4Dec.Size = New System.Drawing.Size(15, 22)
        Me.txtPrzVen4Dec.TabIndex = 556
        Me.txtPrzVen4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzVen4Dec.Visible = False
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(222, 18)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 557
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.Controls.Add(Me.btnDescIVA)
        Me.Panel4.Controls.Add(Me.btnTipoConto)
        Me.Panel4.Controls.Add(Me.cmbTipoConto)
        Me.Panel4.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label51)
        Me.Panel4.Controls.Add(Me.txtTipologia)
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Controls.Add(Me.txtIDConto)
        Me.Panel4.Controls.Add(Me.Label56)
        Me.Panel4.Location = New System.Drawing.Point(3, 235)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(696, 53)
        Me.Panel4.TabIndex = 558
        '
        'btnTipoConto
        '
        Me.btnTipoConto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTipoConto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTipoConto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTipoConto.Image = My.Resources.Resources.w10_search_25px
        Me.btnTipoConto.Location = New System.Drawing.Point(656, 19)
        Me.btnTipoConto.Name = "btnTipoConto"
        Me.btnTipoConto.Size = New System.Drawing.Size(30, 30)
        Me.btnTipoConto.TabIndex = 557
        Me.btnTipoConto.UseVisualStyleBackColor = False
        '
        'ModificaInRiga
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(702, 415)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ModificaInRiga"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aggiorna dati in riga"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lblPrzVenIvaCompr As Label
    Friend WithEvents txtPrzVenditaIVATO As TextBox
    Friend WithEvents lblPrzV As Label
    Friend WithEvents txtPrezzoVendita As TextBox
    Friend WithEvents cmbUM As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents txtSconto3 As TextBox
    Friend WithEvents txtSconto2 As TextBox
    Friend WithEvents txtSconto1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCodArticolo As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label27 As Label
    Friend WithEvents txtQtà As TextBox
    Friend WithEvents txtNumDoc As TextBox
    Friend WithEvents cmbCategoria As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtIDCLiente As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents cmbTipoConto As ComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents txtIDConto As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents txtTipologia As TextBox
    Friend WithEvents txtTotIvato As TextBox
    Friend WithEvents txtTotIVA As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtTotImponibile As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cmbMagazzino As ComboBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txtPrzVen4Dec As TextBox
    Friend WithEvents btnMagazzino As Button
    Friend WithEvents btnDescIVA As Button
    Friend WithEvents btnViewCat As Button
    Friend WithEvents btnTipoConto As Button
    Friend WithEvents btnViewUM As Button
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnAggiornaRiga As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents txtSconto5 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtSconto4 As TextBox
End Class
