<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_AttivaLicenza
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_AttivaLicenza))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtChiaveDemo = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnAttivaLicenza = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CBContabilità = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CBPlanning = New System.Windows.Forms.CheckBox()
        Me.CBStatistiche = New System.Windows.Forms.CheckBox()
        Me.CBModuloVB = New System.Windows.Forms.CheckBox()
        Me.txtCodAttivaLicenza = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCodLicenza = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbVersioni = New System.Windows.Forms.ComboBox()
        Me.txtCodiceRichiesta = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.linkInviaEmail = New System.Windows.Forms.LinkLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnAttivaDemo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(17, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 17)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Seleziona la versione da attivare"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnInfo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(6, 501)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 50)
        Me.Panel1.TabIndex = 34
        '
        'btnInfo
        '
        Me.btnInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfo.ForeColor = System.Drawing.Color.White
        Me.btnInfo.Image = My.Resources.Resources.w10_white_info_32px
        Me.btnInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInfo.Location = New System.Drawing.Point(357, 4)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(77, 40)
        Me.btnInfo.TabIndex = 29
        Me.btnInfo.Text = "Info"
        Me.btnInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(5, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Software Esempio s.r.l."
        '
        'txtChiaveDemo
        '
        Me.txtChiaveDemo.BackColor = System.Drawing.Color.White
        Me.txtChiaveDemo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChiaveDemo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChiaveDemo.ForeColor = System.Drawing.Color.Black
        Me.txtChiaveDemo.Location = New System.Drawing.Point(5, 113)
        Me.txtChiaveDemo.Multiline = True
        Me.txtChiaveDemo.Name = "txtChiaveDemo"
        Me.txtChiaveDemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtChiaveDemo.Size = New System.Drawing.Size(446, 80)
        Me.txtChiaveDemo.TabIndex = 45
        Me.txtChiaveDemo.TabStop = False
        Me.txtChiaveDemo.WordWrap = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.btnAttivaLicenza)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.txtCodAttivaLicenza)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.txtCodLicenza)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.cmbVersioni)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(6, 264)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(460, 231)
        Me.Panel3.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(148, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 21)
        Me.Label5.TabIndex = 1005
        Me.Label5.Text = "Attivazione licenza"
        '
        'btnAttivaLicenza
        '
        Me.btnAttivaLicenza.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAttivaLicenza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAttivaLicenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAttivaLicenza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAttivaLicenza.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAttivaLicenza.ForeColor = System.Drawing.Color.White
        Me.btnAttivaLicenza.Image = My.Resources.Resources.w10key_32Whitepx
        Me.btnAttivaLicenza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAttivaLicenza.Location = New System.Drawing.Point(11, 182)
        Me.btnAttivaLicenza.Name = "btnAttivaLicenza"
        Me.btnAttivaLicenza.Size = New System.Drawing.Size(245, 36)
        Me.btnAttivaLicenza.TabIndex = 1002
        Me.btnAttivaLicenza.Text = "ATTIVA LICENZA"
        Me.btnAttivaLicenza.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Info
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.CBContabilità)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.CBPlanning)
        Me.Panel5.Controls.Add(Me.CBStatistiche)
        Me.Panel5.Controls.Add(Me.CBModuloVB)
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(271, 55)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(184, 165)
        Me.Panel5.TabIndex = 515
        '
        'CBContabilità
        '
        Me.CBContabilità.AutoSize = True
        Me.CBContabilità.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBContabilità.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBContabilità.ForeColor = System.Drawing.Color.Black
        Me.CBContabilità.Location = New System.Drawing.Point(10, 130)
        Me.CBContabilità.Name = "CBContabilità"
        Me.CBContabilità.Size = New System.Drawing.Size(172, 19)
        Me.CBContabilità.TabIndex = 1004
        Me.CBContabilità.Text = "Scritture contabili / bilancio"
        Me.CBContabilità.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(30, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 17)
        Me.Label4.TabIndex = 1003
        Me.Label4.Text = "Aggiungi Moduli"
        '
        'CBPlanning
        '
        Me.CBPlanning.AutoSize = True
        Me.CBPlanning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBPlanning.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBPlanning.ForeColor = System.Drawing.Color.Black
        Me.CBPlanning.Location = New System.Drawing.Point(10, 99)
        Me.CBPlanning.Name = "CBPlanning"
        Me.CBPlanning.Size = New System.Drawing.Size(151, 19)
        Me.CBPlanning.TabIndex = 517
        Me.CBPlanning.Text = "Planning Attività/Eventi"
        Me.CBPlanning.UseVisualStyleBackColor = True
        '
        'CBStatistiche
        '
        Me.CBStatistiche.AutoSize = True
        Me.CBStatistiche.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBStatistiche.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBStatistiche.ForeColor = System.Drawing.Color.Black
        Me.CBStatistiche.Location = New System.Drawing.Point(10, 68)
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
        Me.CBModuloVB.Location = New System.Drawing.Point(10, 37)
        Me.CBModuloVB.Name = "CBModuloVB"
        Me.CBModuloVB.Size = New System.Drawing.Size(115, 19)
        Me.CBModuloVB.TabIndex = 512
        Me.CBModuloVB.Text = "Vendita Al Banco"
        Me.CBModuloVB.UseVisualStyleBackColor = True
        '
        'txtCodAttivaLicenza
        '
        Me.txtCodAttivaLicenza.BackColor = System.Drawing.Color.White
        Me.txtCodAttivaLicenza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodAttivaLicenza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodAttivaLicenza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodAttivaLicenza.ForeColor = System.Drawing.Color.Black
        Me.txtCodAttivaLicenza.Location = New System.Drawing.Point(11, 153)
        Me.txtCodAttivaLicenza.Name = "txtCodAttivaLicenza"
        Me.txtCodAttivaLicenza.Size = New System.Drawing.Size(246, 25)
        Me.txtCodAttivaLicenza.TabIndex = 48
        Me.txtCodAttivaLicenza.TabStop = False
        Me.txtCodAttivaLicenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(64, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 17)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "CODICE DI ATTIVAZIONE"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCodLicenza
        '
        Me.txtCodLicenza.BackColor = System.Drawing.SystemColors.Info
        Me.txtCodLicenza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodLicenza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodLicenza.ForeColor = System.Drawing.Color.Black
        Me.txtCodLicenza.Location = New System.Drawing.Point(11, 104)
        Me.txtCodLicenza.Name = "txtCodLicenza"
        Me.txtCodLicenza.ReadOnly = True
        Me.txtCodLicenza.Size = New System.Drawing.Size(246, 25)
        Me.txtCodLicenza.TabIndex = 35
        Me.txtCodLicenza.TabStop = False
        Me.txtCodLicenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(82, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 17)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "CODICE LICENZA"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbVersioni
        '
        Me.cmbVersioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbVersioni.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVersioni.ForeColor = System.Drawing.Color.Black
        Me.cmbVersioni.FormattingEnabled = True
        Me.cmbVersioni.Items.AddRange(New Object() {"Versione Enterprise", "Versione Full", "Versione Smart"})
        Me.cmbVersioni.Location = New System.Drawing.Point(11, 55)
        Me.cmbVersioni.Name = "cmbVersioni"
        Me.cmbVersioni.Size = New System.Drawing.Size(245, 25)
        Me.cmbVersioni.TabIndex = 0
        '
        'txtCodiceRichiesta
        '
        Me.txtCodiceRichiesta.BackColor = System.Drawing.SystemColors.Info
        Me.txtCodiceRichiesta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodiceRichiesta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodiceRichiesta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodiceRichiesta.ForeColor = System.Drawing.Color.Black
        Me.txtCodiceRichiesta.Location = New System.Drawing.Point(5, 61)
        Me.txtCodiceRichiesta.Name = "txtCodiceRichiesta"
        Me.txtCodiceRichiesta.ReadOnly = True
        Me.txtCodiceRichiesta.Size = New System.Drawing.Size(446, 23)
        Me.txtCodiceRichiesta.TabIndex = 40
        Me.txtCodiceRichiesta.TabStop = False
        Me.txtCodiceRichiesta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(70, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 13)
        Me.Label11.TabIndex = 50
        '
        'linkInviaEmail
        '
        Me.linkInviaEmail.AutoSize = True
        Me.linkInviaEmail.BackColor = System.Drawing.Color.Transparent
        Me.linkInviaEmail.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkInviaEmail.ForeColor = System.Drawing.Color.Black
        Me.linkInviaEmail.LinkColor = System.Drawing.Color.Blue
        Me.linkInviaEmail.Location = New System.Drawing.Point(98, 196)
        Me.linkInviaEmail.Name = "linkInviaEmail"
        Me.linkInviaEmail.Size = New System.Drawing.Size(263, 17)
        Me.linkInviaEmail.TabIndex = 42
        Me.linkInviaEmail.TabStop = True
        Me.linkInviaEmail.Text = "Invia Email per richiesta codice attivazione"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(153, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(153, 17)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "CODICE LICENZA DEMO"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(149, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 17)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "CODICE DI ATTIVAZIONE"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnAttivaDemo)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.txtChiaveDemo)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.txtCodiceRichiesta)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.linkInviaEmail)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(6, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(460, 257)
        Me.Panel4.TabIndex = 46
        '
        'btnAttivaDemo
        '
        Me.btnAttivaDemo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAttivaDemo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAttivaDemo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAttivaDemo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAttivaDemo.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAttivaDemo.ForeColor = System.Drawing.Color.White
        Me.btnAttivaDemo.Image = My.Resources.Resources.w10key_32Whitepx
        Me.btnAttivaDemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAttivaDemo.Location = New System.Drawing.Point(101, 216)
        Me.btnAttivaDemo.Name = "btnAttivaDemo"
        Me.btnAttivaDemo.Size = New System.Drawing.Size(245, 36)
        Me.btnAttivaDemo.TabIndex = 1003
        Me.btnAttivaDemo.Text = "ATTIVA DEMO"
        Me.btnAttivaDemo.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(138, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(182, 21)
        Me.Label3.TabIndex = 518
        Me.Label3.Text = "Attiva versione di prova"
        '
        'Form_AttivaLicenza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(470, 555)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_AttivaLicenza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attiva Licenza"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnInfo As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtChiaveDemo As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cmbVersioni As ComboBox
    Friend WithEvents txtCodLicenza As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtCodAttivaLicenza As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents CBStatistiche As CheckBox
    Friend WithEvents CBModuloVB As CheckBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents linkInviaEmail As LinkLabel
    Friend WithEvents txtCodiceRichiesta As TextBox
    Friend WithEvents CBPlanning As CheckBox
    Friend WithEvents btnAttivaLicenza As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents btnAttivaDemo As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents CBContabilità As CheckBox
End Class
