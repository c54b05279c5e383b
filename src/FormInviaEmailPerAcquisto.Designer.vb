<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInviaEmailPerAcquisto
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInviaEmailPerAcquisto))
        Me.txtNominativo = New System.Windows.Forms.TextBox()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblErroreNominativo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblEticCod = New System.Windows.Forms.Label()
        Me.lblCodLicenzaDemo = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMsgCLiente = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ErrorEmail = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblErrEmail = New System.Windows.Forms.Label()
        Me.ErrorNominativo = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmbTipoVersione = New System.Windows.Forms.ComboBox()
        Me.cmbNumeroLicenze = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBPlanning = New System.Windows.Forms.CheckBox()
        Me.CBStatistiche = New System.Windows.Forms.CheckBox()
        Me.CBModuloVB = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckTrattamentoDati = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnInvia = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.ErrorEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorNominativo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNominativo
        '
        Me.txtNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtNominativo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNominativo.Location = New System.Drawing.Point(7, 128)
        Me.txtNominativo.Name = "txtNominativo"
        Me.txtNominativo.Size = New System.Drawing.Size(327, 25)
        Me.txtNominativo.TabIndex = 1
        '
        'txtTel
        '
        Me.txtTel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtTel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Location = New System.Drawing.Point(7, 193)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(164, 25)
        Me.txtTel.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 72)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lblErroreNominativo
        '
        Me.lblErroreNominativo.AutoSize = True
        Me.lblErroreNominativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErroreNominativo.ForeColor = System.Drawing.Color.DarkRed
        Me.lblErroreNominativo.Location = New System.Drawing.Point(7, 154)
        Me.lblErroreNominativo.Name = "lblErroreNominativo"
        Me.lblErroreNominativo.Size = New System.Drawing.Size(44, 16)
        Me.lblErroreNominativo.TabIndex = 34
        Me.lblErroreNominativo.Text = "Errore"
        Me.lblErroreNominativo.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 17)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Nominativo *"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Telefono "
        '
        'lblEticCod
        '
        Me.lblEticCod.AutoSize = True
        Me.lblEticCod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEticCod.Location = New System.Drawing.Point(2, 82)
        Me.lblEticCod.Name = "lblEticCod"
        Me.lblEticCod.Size = New System.Drawing.Size(133, 17)
        Me.lblEticCod.TabIndex = 39
        Me.lblEticCod.Text = "Codice licenza Demo:"
        '
        'lblCodLicenzaDemo
        '
        Me.lblCodLicenzaDemo.AutoSize = True
        Me.lblCodLicenzaDemo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodLicenzaDemo.Location = New System.Drawing.Point(147, 82)
        Me.lblCodLicenzaDemo.Name = "lblCodLicenzaDemo"
        Me.lblCodLicenzaDemo.Size = New System.Drawing.Size(46, 17)
        Me.lblCodLicenzaDemo.TabIndex = 40
        Me.lblCodLicenzaDemo.Text = "codice"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(182, 173)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 17)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "E mail (*)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(181, 193)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(153, 25)
        Me.txtEmail.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 310)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 17)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "Messaggio "
        '
        'txtMsgCLiente
        '
        Me.txtMsgCLiente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsgCLiente.Location = New System.Drawing.Point(7, 331)
        Me.txtMsgCLiente.Multiline = True
        Me.txtMsgCLiente.Name = "txtMsgCLiente"
        Me.txtMsgCLiente.Size = New System.Drawing.Size(429, 120)
        Me.txtMsgCLiente.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 456)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 14)
        Me.Label7.TabIndex = 63
        Me.Label7.Text = "(*) Campi obbligatori"
        '
        'ErrorEmail
        '
        Me.ErrorEmail.ContainerControl = Me
        '
        'lblErrEmail
        '
        Me.lblErrEmail.AutoSize = True
        Me.lblErrEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrEmail.ForeColor = System.Drawing.Color.DarkRed
        Me.lblErrEmail.Location = New System.Drawing.Point(181, 219)
        Me.lblErrEmail.Name = "lblErrEmail"
        Me.lblErrEmail.Size = New System.Drawing.Size(44, 16)
        Me.lblErrEmail.TabIndex = 64
        Me.lblErrEmail.Text = "Errore"
        Me.lblErrEmail.Visible = False
        '
        'ErrorNominativo
        '
        Me.ErrorNominativo.ContainerControl = Me
        '
        'cmbTipoVersione
        '
        Me.cmbTipoVersione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoVersione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoVersione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoVersione.FormattingEnabled = True
        Me.cmbTipoVersione.Items.AddRange(New Object() {"", "Versione Smart", "Versione Full", "Versione Enterprise"})
        Me.cmbTipoVersione.Location = New System.Drawing.Point(7, 263)
        Me.cmbTipoVersione.Name = "cmbTipoVersione"
        Me.cmbTipoVersione.Size = New System.Drawing.Size(164, 21)
        Me.cmbTipoVersione.TabIndex = 4
        '
        'cmbNumeroLicenze
        '
        Me.cmbNumeroLicenze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNumeroLicenze.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumeroLicenze.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNumeroLicenze.FormattingEnabled = True
        Me.cmbNumeroLicenze.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbNumeroLicenze.Location = New System.Drawing.Point(181, 263)
        Me.cmbNumeroLicenze.Name = "cmbNumeroLicenze"
        Me.cmbNumeroLicenze.Size = New System.Drawing.Size(77, 21)
        Me.cmbNumeroLicenze.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 17)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Tipo Versione"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(183, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "N° Licenze"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Info
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.CBPlanning)
        Me.Panel5.Controls.Add(Me.CBStatistiche)
        Me.Panel5.Controls.Add(Me.CBModuloVB)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(272, 222)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(164, 103)
        Me.Panel5.TabIndex = 516
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(25, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 17)
        Me.Label11.TabIndex = 541
        Me.Label11.Text = "Aggiungi Moduli"
        '
        'CBPlanning
        '
        Me.CBPlanning.AutoSize = True
        Me.CBPlanning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBPlanning.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBPlanning.ForeColor = System.Drawing.Color.Black
        Me.CBPlanning.Location = New System.Drawing.Point(7, 75)
        Me.CBPlanning.Name = "CBPlanning"
        Me.CBPlanning.Size = New System.Drawing.Size(151, 19)
        Me.CBPlanning.TabIndex = 514
        Me.CBPlanning.Text = "Planning Attività/Eventi"
        Me.CBPlanning.UseVisualStyleBackColor = True
        '
        'CBStatistiche
        '
        Me.CBStatistiche.AutoSize = True
        Me.CBStatistiche.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBStatistiche.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBStatistiche.ForeColor = System.Drawing.Color.Black
        Me.CBStatistiche.Location = New System.Drawing.Point(7, 52)
        Me.CBStatistiche.Name = "CBStatistiche"
        Me.CBStatistiche.Size = New System.Drawing.Size(135, 19)
        Me.CBStatistiche.TabIndex = 513
        Me.CBStatistiche.Text = "Statistiche di Vendita"
        Me.CBStatistiche.UseVisualStyleBackColor = True
        '
        'CBModuloVB
        '
        Me.CBModuloVB.AutoSize = True
        Me.CBModuloVB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBModuloVB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBModuloVB.ForeColor = System.Drawing.Color.Black
        Me.CBModuloVB.Location = New System.Drawing.Point(7, 29)
        Me.CBModuloVB.Name = "CBModuloVB"
        Me.CBModuloVB.Size = New System.Drawing.Size(115, 19)
        Me.CBModuloVB.TabIndex = 512
        Me.CBModuloVB.Text = "Vendita Al Banco"
        Me.CBModuloVB.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Yellow
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(7, 480)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(429, 69)
        Me.TextBox1.TabIndex = 540
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'CheckTrattamentoDati
        '
        Me.CheckTrattamentoDati.AutoSize = True
        Me.CheckTrattamentoDati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckTrattamentoDati.Location = New System.Drawing.Point(9, 554)
        Me.CheckTrattamentoDati.Name = "CheckTrattamentoDati"
        Me.CheckTrattamentoDati.Size = New System.Drawing.Size(274, 17)
        Me.CheckTrattamentoDati.TabIndex = 539
        Me.CheckTrattamentoDati.Text = "Ho letto e acconsento l'informativa sulla privacy."
        Me.CheckTrattamentoDati.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnInvia)
        Me.Panel2.Controls.Add(Me.btnAnnulla)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(6, 581)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(432, 50)
        Me.Panel2.TabIndex = 541
        '
        'btnInvia
        '
        Me.btnInvia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInvia.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInvia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInvia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInvia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvia.ForeColor = System.Drawing.Color.Black
        Me.btnInvia.Image = My.Resources.Resources.w10_send_email_32px
        Me.btnInvia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInvia.Location = New System.Drawing.Point(204, 4)
        Me.btnInvia.Name = "btnInvia"
        Me.btnInvia.Size = New System.Drawing.Size(110, 40)
        Me.btnInvia.TabIndex = 894
        Me.btnInvia.Text = "Invia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "richiesta"
        Me.btnInvia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInvia.UseVisualStyleBackColor = False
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
        Me.btnAnnulla.Image = My.Resources.Resources.win10_exit_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(314, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 890
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(6, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 17)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "info@licenze-vendita.example"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(5, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 17)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Contatti:"
        '
        'FormInviaEmailPerAcquisto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(445, 637)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CheckTrattamentoDati)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbNumeroLicenze)
        Me.Controls.Add(Me.cmbTipoVersione)
        Me.Controls.Add(Me.lblErrEmail)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtMsgCLiente)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblCodLicenzaDemo)
        Me.Controls.Add(Me.lblEticCod)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblErroreNominativo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.txtNominativo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInviaEmailPerAcquisto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info Acquisto Licenza"
        CType(Me.ErrorEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorNominativo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNominativo As TextBox
    Friend WithEvents txtTel As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblErroreNominativo As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblEticCod As Label
    Friend WithEvents lblCodLicenzaDemo As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtMsgCLiente As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ErrorEmail As ErrorProvider
    Friend WithEvents lblErrEmail As Label
    Friend WithEvents ErrorNominativo As ErrorProvider
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cmbNumeroLicenze As ComboBox
    Friend WithEvents cmbTipoVersione As ComboBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents CBPlanning As CheckBox
    Friend WithEvents CBStatistiche As CheckBox
    Friend WithEvents CBModuloVB As CheckBox
    Private WithEvents TextBox1 As TextBox
    Friend WithEvents CheckTrattamentoDati As CheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnInvia As Button
End Class
