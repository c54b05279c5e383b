<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RegistraConto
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lnkGeneraCod = New System.Windows.Forms.LinkLabel()
        Me.lblRigheDaAgg = New System.Windows.Forms.Label()
        Me.lblConto2 = New System.Windows.Forms.Label()
        Me.lblConto1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opzEconomico = New System.Windows.Forms.RadioButton()
        Me.txtIDD = New System.Windows.Forms.TextBox()
        Me.opzPatrimoniale = New System.Windows.Forms.RadioButton()
        Me.cmbLivelloD = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtIDC = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbTipologia = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbLivelloB = New System.Windows.Forms.ComboBox()
        Me.cmbLivelloC = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIDB = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCodConto2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCodConto1 = New System.Windows.Forms.TextBox()
        Me.chkVisible = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodContropartita = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lnkGeneraCod)
        Me.Panel1.Controls.Add(Me.lblRigheDaAgg)
        Me.Panel1.Controls.Add(Me.lblConto2)
        Me.Panel1.Controls.Add(Me.lblConto1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtCodConto2)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtCodConto1)
        Me.Panel1.Controls.Add(Me.chkVisible)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtCodContropartita)
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtDescrizione)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(593, 313)
        Me.Panel1.TabIndex = 0
        '
        'lnkGeneraCod
        '
        Me.lnkGeneraCod.AutoSize = True
        Me.lnkGeneraCod.Location = New System.Drawing.Point(102, 220)
        Me.lnkGeneraCod.Name = "lnkGeneraCod"
        Me.lnkGeneraCod.Size = New System.Drawing.Size(82, 13)
        Me.lnkGeneraCod.TabIndex = 152
        Me.lnkGeneraCod.TabStop = True
        Me.lnkGeneraCod.Text = "Genera Codice"
        '
        'lblRigheDaAgg
        '
        Me.lblRigheDaAgg.AutoSize = True
        Me.lblRigheDaAgg.Location = New System.Drawing.Point(450, 179)
        Me.lblRigheDaAgg.Name = "lblRigheDaAgg"
        Me.lblRigheDaAgg.Size = New System.Drawing.Size(82, 13)
        Me.lblRigheDaAgg.TabIndex = 151
        Me.lblRigheDaAgg.Text = "Righe da agg: "
        '
        'lblConto2
        '
        Me.lblConto2.AutoSize = True
        Me.lblConto2.Location = New System.Drawing.Point(353, 280)
        Me.lblConto2.Name = "lblConto2"
        Me.lblConto2.Size = New System.Drawing.Size(37, 13)
        Me.lblConto2.TabIndex = 148
        Me.lblConto2.Text = "Cod2:"
        Me.lblConto2.Visible = False
        '
        'lblConto1
        '
        Me.lblConto1.AutoSize = True
        Me.lblConto1.Location = New System.Drawing.Point(244, 280)
        Me.lblConto1.Name = "lblConto1"
        Me.lblConto1.Size = New System.Drawing.Size(37, 13)
        Me.lblConto1.TabIndex = 147
        Me.lblConto1.Text = "Cod1:"
        Me.lblConto1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Info
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.opzEconomico)
        Me.Panel2.Controls.Add(Me.txtIDD)
        Me.Panel2.Controls.Add(Me.opzPatrimoniale)
        Me.Panel2.Controls.Add(Me.cmbLivelloD)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtIDC)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cmbTipologia)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.cmbLivelloB)
        Me.Panel2.Controls.Add(Me.cmbLivelloC)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtIDB)
        Me.Panel2.Location = New System.Drawing.Point(5, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(580, 152)
        Me.Panel2.TabIndex = 4
        '
        'opzEconomico
        '
        Me.opzEconomico.AutoSize = True
        Me.opzEconomico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEconomico.Font = New System.Drawing.Font("Segoe UI Semibold", 12.25!, System.Drawing.FontStyle.Bold)
        Me.opzEconomico.Location = New System.Drawing.Point(172, 20)
        Me.opzEconomico.Name = "opzEconomico"
        Me.opzEconomico.Size = New System.Drawing.Size(112, 27)
        Me.opzEconomico.TabIndex = 131
        Me.opzEconomico.Text = "Economico"
        Me.opzEconomico.UseVisualStyleBackColor = True
        '
        'txtIDD
        '
        Me.txtIDD.Location = New System.Drawing.Point(537, 120)
        Me.txtIDD.Name = "txtIDD"
        Me.txtIDD.Size = New System.Drawing.Size(33, 22)
        Me.txtIDD.TabIndex = 156
        Me.txtIDD.Visible = False
        '
        'opzPatrimoniale
        '
        Me.opzPatrimoniale.AutoSize = True
        Me.opzPatrimoniale.Checked = True
        Me.opzPatrimoniale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPatrimoniale.Font = New System.Drawing.Font("Segoe UI Semibold", 12.25!, System.Drawing.FontStyle.Bold)
        Me.opzPatrimoniale.Location = New System.Drawing.Point(32, 20)
        Me.opzPatrimoniale.Name = "opzPatrimoniale"
        Me.opzPatrimoniale.Size = New System.Drawing.Size(124, 27)
        Me.opzPatrimoniale.TabIndex = 130
        Me.opzPatrimoniale.TabStop = True
        Me.opzPatrimoniale.Text = "Patrimoniale"
        Me.opzPatrimoniale.UseVisualStyleBackColor = True
        '
        'cmbLivelloD
        '
        Me.cmbLivelloD.BackColor = System.Drawing.Color.Yellow
        Me.cmbLivelloD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLivelloD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLivelloD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLivelloD.ForeColor = System.Drawing.Color.Black
        Me.cmbLivelloD.FormattingEnabled = True
        Me.cmbLivelloD.Location = New System.Drawing.Point(54, 120)
        Me.cmbLivelloD.Name = "cmbLivelloD"
        Me.cmbLivelloD.Size = New System.Drawing.Size(481, 23)
        Me.cmbLivelloD.TabIndex = 153
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(3, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 154
        Me.Label9.Text = "Livello D"
        '
        'txtIDC
        '
        Me.txtIDC.Location = New System.Drawing.Point(537, 93)
        Me.txtIDC.Name = "txtIDC"
        Me.txtIDC.Size = New System.Drawing.Size(33, 22)
        Me.txtIDC.TabIndex = 155
        Me.txtIDC.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Info
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Sezione Bilancio"
        '
        'cmbTipologia
        '
        Me.cmbTipologia.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipologia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipologia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologia.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbTipologia.ForeColor = System.Drawing.Color.Black
        Me.cmbTipologia.FormattingEnabled = True
        Me.cmbTipologia.Location = New System.Drawing.Point(305, 26)
        Me.cmbTipologia.Name = "cmbTipologia"
        Me.cmbTipologia.Size = New System.Drawing.Size(166, 25)
        Me.cmbTipologia.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(302, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Tipologia Conto"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 152
        Me.Label8.Text = "Livello C"
        '
        'cmbLivelloB
        '
        Me.cmbLivelloB.BackColor = System.Drawing.Color.Yellow
        Me.cmbLivelloB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLivelloB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLivelloB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLivelloB.ForeColor = System.Drawing.Color.Black
        Me.cmbLivelloB.FormattingEnabled = True
        Me.cmbLivelloB.Location = New System.Drawing.Point(54, 60)
        Me.cmbLivelloB.Name = "cmbLivelloB"
        Me.cmbLivelloB.Size = New System.Drawing.Size(481, 25)
        Me.cmbLivelloB.TabIndex = 148
        '
        'cmbLivelloC
        '
        Me.cmbLivelloC.BackColor = System.Drawing.Color.Yellow
        Me.cmbLivelloC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLivelloC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLivelloC.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbLivelloC.ForeColor = System.Drawing.Color.Black
        Me.cmbLivelloC.FormattingEnabled = True
        Me.cmbLivelloC.Location = New System.Drawing.Point(54, 90)
        Me.cmbLivelloC.Name = "cmbLivelloC"
        Me.cmbLivelloC.Size = New System.Drawing.Size(481, 25)
        Me.cmbLivelloC.TabIndex = 151
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Livello B"
        '
        'txtIDB
        '
        Me.txtIDB.Location = New System.Drawing.Point(537, 60)
        Me.txtIDB.Name = "txtIDB"
        Me.txtIDB.Size = New System.Drawing.Size(33, 22)
        Me.txtIDB.TabIndex = 150
        Me.txtIDB.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(138, 179)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "Cod. Conto 2"
        '
        'txtCodConto2
        '
        Me.txtCodConto2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodConto2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodConto2.ForeColor = System.Drawing.Color.Black
        Me.txtCodConto2.Location = New System.Drawing.Point(137, 194)
        Me.txtCodConto2.Name = "txtCodConto2"
        Me.txtCodConto2.Size = New System.Drawing.Size(116, 22)
        Me.txtCodConto2.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(15, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "Cod. Conto 1"
        '
        'txtCodConto1
        '
        Me.txtCodConto1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodConto1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodConto1.ForeColor = System.Drawing.Color.Black
        Me.txtCodConto1.Location = New System.Drawing.Point(15, 194)
        Me.txtCodConto1.Name = "txtCodConto1"
        Me.txtCodConto1.Size = New System.Drawing.Size(116, 22)
        Me.txtCodConto1.TabIndex = 0
        Me.txtCodConto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkVisible
        '
        Me.chkVisible.AutoSize = True
        Me.chkVisible.Location = New System.Drawing.Point(12, 291)
        Me.chkVisible.Name = "chkVisible"
        Me.chkVisible.Size = New System.Drawing.Size(63, 17)
        Me.chkVisible.TabIndex = 11
        Me.chkVisible.Text = "Visibile"
        Me.chkVisible.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(260, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 13)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Cod. Contropartita (Datev)"
        '
        'txtCodContropartita
        '
        Me.txtCodContropartita.ForeColor = System.Drawing.Color.Black
        Me.txtCodContropartita.Location = New System.Drawing.Point(259, 194)
        Me.txtCodContropartita.Name = "txtCodContropartita"
        Me.txtCodContropartita.Size = New System.Drawing.Size(149, 22)
        Me.txtCodContropartita.TabIndex = 2
        '
        'txtID
        '
        Me.txtID.ForeColor = System.Drawing.Color.Black
        Me.txtID.Location = New System.Drawing.Point(456, 222)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(62, 22)
        Me.txtID.TabIndex = 4
        Me.txtID.TabStop = False
        Me.txtID.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 233)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Descrizione Conto"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.ForeColor = System.Drawing.Color.Black
        Me.txtDescrizione.Location = New System.Drawing.Point(13, 250)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(565, 22)
        Me.txtDescrizione.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnHelp)
        Me.Panel4.Controls.Add(Me.btnEsci)
        Me.Panel4.Controls.Add(Me.btnSalva)
        Me.Panel4.Location = New System.Drawing.Point(4, 321)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(593, 44)
        Me.Panel4.TabIndex = 1
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(4, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 36)
        Me.btnHelp.TabIndex = 898
        Me.btnHelp.Text = "Aiuto"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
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
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(485, 2)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 9
        Me.btnEsci.Text = "Esci"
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
        Me.btnSalva.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Location = New System.Drawing.Point(385, 2)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(100, 36)
        Me.btnSalva.TabIndex = 8
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalva.UseVisualStyleBackColor = False
        '
        'RegistraConto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(601, 369)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "RegistraConto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registra Conto"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbTipologia As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCodContropartita As TextBox
    Friend WithEvents txtID As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnSalva As Button
    Friend WithEvents chkVisible As CheckBox
    Friend WithEvents btnHelp As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents txtCodConto2 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtCodConto1 As TextBox
    Friend WithEvents lblConto2 As Label
    Friend WithEvents lblConto1 As Label
    Friend WithEvents lblRigheDaAgg As Label
    Friend WithEvents opzEconomico As RadioButton
    Friend WithEvents txtIDD As TextBox
    Friend WithEvents opzPatrimoniale As RadioButton
    Friend WithEvents cmbLivelloD As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtIDC As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cmbLivelloB As ComboBox
    Friend WithEvents cmbLivelloC As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtIDB As TextBox
    Friend WithEvents lnkGeneraCod As LinkLabel
End Class
