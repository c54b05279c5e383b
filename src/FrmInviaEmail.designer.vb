<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInviaEmail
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
    'Non modificarla mediante uno strumento di modifica del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInviaEmail))
        Me.panPulsanti = New System.Windows.Forms.Panel()
        Me.btnCloseCL = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnModelliEmail = New System.Windows.Forms.Button()
        Me.nbrtxt = New System.Windows.Forms.TextBox()
        Me.chkINviaConfermaDiRecapito = New System.Windows.Forms.CheckBox()
        Me.chkConfermaDiLettura = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbPriorità = New System.Windows.Forms.ComboBox()
        Me.btnInviaEmail = New System.Windows.Forms.Button()
        Me.dgFileAllegati = New System.Windows.Forms.DataGridView()
        Me.col_IDallegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Percorso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ExpInFattPA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_IDModelloEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_EliminaAllegato = New System.Windows.Forms.DataGridViewImageColumn()
        Me.btnCC = New System.Windows.Forms.Button()
        Me.btnCCN = New System.Windows.Forms.Button()
        Me.txtDestinatario = New System.Windows.Forms.TextBox()
        Me.txtCC = New System.Windows.Forms.TextBox()
        Me.txtCCN = New System.Windows.Forms.TextBox()
        Me.txtOggetto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTestoEmail = New System.Windows.Forms.RichTextBox()
        Me.txtEmailMitt = New System.Windows.Forms.TextBox()
        Me.MenuOpzioniEmail = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuInviaConOutllok = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInviaConEvraLix = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHiudiMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lnkDestinatariPredef = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkDestinatariCCnPredef = New System.Windows.Forms.LinkLabel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAllegati = New System.Windows.Forms.Button()
        Me.btnDestinatario = New System.Windows.Forms.Button()
        Me.btnAccountInvioDa = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.panPulsanti.SuspendLayout()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuOpzioniEmail.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panPulsanti
        '
        Me.panPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panPulsanti.Controls.Add(Me.btnCloseCL)
        Me.panPulsanti.Controls.Add(Me.btnHelp)
        Me.panPulsanti.Controls.Add(Me.btnModelliEmail)
        Me.panPulsanti.Controls.Add(Me.nbrtxt)
        Me.panPulsanti.Controls.Add(Me.chkINviaConfermaDiRecapito)
        Me.panPulsanti.Controls.Add(Me.chkConfermaDiLettura)
        Me.panPulsanti.Controls.Add(Me.Label7)
        Me.panPulsanti.Controls.Add(Me.cmbPriorità)
        Me.panPulsanti.Controls.Add(Me.btnInviaEmail)
        Me.panPulsanti.Location = New System.Drawing.Point(4, 579)
        Me.panPulsanti.Name = "panPulsanti"
        Me.panPulsanti.Size = New System.Drawing.Size(886, 50)
        Me.panPulsanti.TabIndex = 914
        '
        'btnCloseCL
        '
        Me.btnCloseCL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseCL.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCloseCL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCloseCL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseCL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseCL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseCL.ForeColor = System.Drawing.Color.Black
        Me.btnCloseCL.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCloseCL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseCL.Location = New System.Drawing.Point(763, 5)
        Me.btnCloseCL.Name = "btnCloseCL"
        Me.btnCloseCL.Size = New System.Drawing.Size(110, 40)
        Me.btnCloseCL.TabIndex = 930
        Me.btnCloseCL.Text = "Chiudi"
        Me.btnCloseCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseCL.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(11, 5)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 40)
        Me.btnHelp.TabIndex = 1001
        Me.btnHelp.Text = "Aiuto"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.Visible = False
        '
        'btnModelliEmail
        '
        Me.btnModelliEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnModelliEmail.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModelliEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModelliEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModelliEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModelliEmail.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnModelliEmail.ForeColor = System.Drawing.Color.Black
        Me.btnModelliEmail.Image = My.Resources.Resources.w10_message_settings_32px
        Me.btnModelliEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModelliEmail.Location = New System.Drawing.Point(88, 5)
        Me.btnModelliEmail.Name = "btnModelliEmail"
        Me.btnModelliEmail.Size = New System.Drawing.Size(110, 40)
        Me.btnModelliEmail.TabIndex = 915
        Me.btnModelliEmail.Text = "Modelli " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E-mail"
        Me.btnModelliEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModelliEmail.UseVisualStyleBackColor = False
        '
        'nbrtxt
        '
        Me.nbrtxt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nbrtxt.Location = New System.Drawing.Point(316, 13)
        Me.nbrtxt.Name = "nbrtxt"
        Me.nbrtxt.Size = New System.Drawing.Size(35, 22)
        Me.nbrtxt.TabIndex = 914
        Me.nbrtxt.Text = "1"
        Me.nbrtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nbrtxt.Visible = False
        '
        'chkINviaConfermaDiRecapito
        '
        Me.chkINviaConfermaDiRecapito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkINviaConfermaDiRecapito.AutoSize = True
        Me.chkINviaConfermaDiRecapito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkINviaConfermaDiRecapito.ForeColor = System.Drawing.Color.White
        Me.chkINviaConfermaDiRecapito.Location = New System.Drawing.Point(372, 24)
        Me.chkINviaConfermaDiRecapito.Name = "chkINviaConfermaDiRecapito"
        Me.chkINviaConfermaDiRecapito.Size = New System.Drawing.Size(161, 17)
        Me.chkINviaConfermaDiRecapito.TabIndex = 908
        Me.chkINviaConfermaDiRecapito.Text = "Invia Conferma di recapito"
        Me.chkINviaConfermaDiRecapito.UseVisualStyleBackColor = True
        '
        'chkConfermaDiLettura
        '
        Me.chkConfermaDiLettura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkConfermaDiLettura.AutoSize = True
        Me.chkConfermaDiLettura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkConfermaDiLettura.ForeColor = System.Drawing.Color.White
        Me.chkConfermaDiLettura.Location = New System.Drawing.Point(372, 4)
        Me.chkConfermaDiLettura.Name = "chkConfermaDiLettura"
        Me.chkConfermaDiLettura.Size = New System.Drawing.Size(153, 17)
        Me.chkConfermaDiLettura.TabIndex = 907
        Me.chkConfermaDiLettura.Text = "Invia Conferma di lettura"
        Me.chkConfermaDiLettura.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(541, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 906
        Me.Label7.Text = "Priorità"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbPriorità
        '
        Me.cmbPriorità.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPriorità.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPriorità.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPriorità.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPriorità.FormattingEnabled = True
        Me.cmbPriorità.Items.AddRange(New Object() {"Normale", "Alta", "Bassa"})
        Me.cmbPriorità.Location = New System.Drawing.Point(543, 20)
        Me.cmbPriorità.Name = "cmbPriorità"
        Me.cmbPriorità.Size = New System.Drawing.Size(90, 21)
        Me.cmbPriorità.TabIndex = 905
        '
        'btnInviaEmail
        '
        Me.btnInviaEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInviaEmail.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInviaEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInviaEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInviaEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInviaEmail.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnInviaEmail.ForeColor = System.Drawing.Color.Black
        Me.btnInviaEmail.Image = My.Resources.Resources.w10_send_email_32px
        Me.btnInviaEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInviaEmail.Location = New System.Drawing.Point(653, 5)
        Me.btnInviaEmail.Name = "btnInviaEmail"
        Me.btnInviaEmail.Size = New System.Drawing.Size(110, 40)
        Me.btnInviaEmail.TabIndex = 902
        Me.btnInviaEmail.Text = "Invia " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E-mail"
        Me.btnInviaEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInviaEmail.UseVisualStyleBackColor = False
        '
        'dgFileAllegati
        '
        Me.dgFileAllegati.AllowUserToAddRows = False
        Me.dgFileAllegati.AllowUserToDeleteRows = False
        Me.dgFileAllegati.BackgroundColor = System.Drawing.SystemColors.Info
        Me.dgFileAllegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileAllegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDallegato, Me.col_NomeFile, Me.col_Percorso, Me.col_NomeTabella, Me.col_IDTabella, Me.col_ExpInFattPA, Me.col_IDModelloEmail, Me.col_EliminaAllegato})
        Me.dgFileAllegati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgFileAllegati.Location = New System.Drawing.Point(129, 215)
        Me.dgFileAllegati.Name = "dgFileAllegati"
        Me.dgFileAllegati.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFileAllegati.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgFileAllegati.RowHeadersVisible = False
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgFileAllegati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFileAllegati.Size = New System.Drawing.Size(473, 90)
        Me.dgFileAllegati.TabIndex = 2
        '
        'col_IDallegato
        '
        Me.col_IDallegato.HeaderText = "IDallegato"
        Me.col_IDallegato.Name = "col_IDallegato"
        Me.col_IDallegato.ReadOnly = True
        Me.col_IDallegato.Visible = False
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "Nome File"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.ReadOnly = True
        Me.col_NomeFile.Width = 400
        '
        'col_Percorso
        '
        Me.col_Percorso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Percorso.HeaderText = "Percorso Cartella del File"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.ReadOnly = True
        Me.col_Percorso.Visible = False
        '
        'col_NomeTabella
        '
        Me.col_NomeTabella.HeaderText = "Tabella"
        Me.col_NomeTabella.Name = "col_NomeTabella"
        Me.col_NomeTabella.ReadOnly = True
        Me.col_NomeTabella.Visible = False
        '
        'col_IDTabella
        '
        DataGridViewCellStyle5.NullValue = "0"
        Me.col_IDTabella.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_IDTabella.HeaderText = "IDTabella"
        Me.col_IDTabella.Name = "col_IDTabella"
        Me.col_IDTabella.ReadOnly = True
        Me.col_IDTabella.Visible = False
        '
        'col_ExpInFattPA
        '
        Me.col_ExpInFattPA.HeaderText = "Esporta In Fattura Elettronica"
        Me.col_ExpInFattPA.MinimumWidth = 70
        Me.col_ExpInFattPA.Name = "col_ExpInFattPA"
        Me.col_ExpInFattPA.ReadOnly = True
        Me.col_ExpInFattPA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ExpInFattPA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_ExpInFattPA.Visible = False
        Me.col_ExpInFattPA.Width = 75
        '
        'col_IDModelloEmail
        '
        Me.col_IDModelloEmail.HeaderText = "IDModelloEmail"
        Me.col_IDModelloEmail.Name = "col_IDModelloEmail"
        Me.col_IDModelloEmail.ReadOnly = True
        Me.col_IDModelloEmail.Visible = False
        '
        'col_EliminaAllegato
        '
        Me.col_EliminaAllegato.HeaderText = "Elimina"
        Me.col_EliminaAllegato.Image = My.Resources.Resources.img_del_in_dg
        Me.col_EliminaAllegato.MinimumWidth = 60
        Me.col_EliminaAllegato.Name = "col_EliminaAllegato"
        Me.col_EliminaAllegato.ReadOnly = True
        Me.col_EliminaAllegato.Width = 60
        '
        'btnCC
        '
        Me.btnCC.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCC.ForeColor = System.Drawing.Color.Black
        Me.btnCC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCC.Location = New System.Drawing.Point(6, 113)
        Me.btnCC.Name = "btnCC"
        Me.btnCC.Size = New System.Drawing.Size(117, 30)
        Me.btnCC.TabIndex = 916
        Me.btnCC.Text = "Cc..."
        Me.btnCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCC.UseVisualStyleBackColor = False
        '
        'btnCCN
        '
        Me.btnCCN.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCCN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCCN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCCN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCN.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCN.ForeColor = System.Drawing.Color.Black
        Me.btnCCN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCCN.Location = New System.Drawing.Point(6, 164)
        Me.btnCCN.Name = "btnCCN"
        Me.btnCCN.Size = New System.Drawing.Size(117, 30)
        Me.btnCCN.TabIndex = 917
        Me.btnCCN.Text = "Ccn..."
        Me.btnCCN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCCN.UseVisualStyleBackColor = False
        '
        'txtDestinatario
        '
        Me.txtDestinatario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDestinatario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestinatario.Location = New System.Drawing.Point(129, 66)
        Me.txtDestinatario.Name = "txtDestinatario"
        Me.txtDestinatario.Size = New System.Drawing.Size(726, 22)
        Me.txtDestinatario.TabIndex = 918
        '
        'txtCC
        '
        Me.txtCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCC.Location = New System.Drawing.Point(129, 117)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(726, 22)
        Me.txtCC.TabIndex = 919
        '
        'txtCCN
        '
        Me.txtCCN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCCN.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCCN.Location = New System.Drawing.Point(129, 169)
        Me.txtCCN.Name = "txtCCN"
        Me.txtCCN.Size = New System.Drawing.Size(726, 21)
        Me.txtCCN.TabIndex = 920
        '
        'txtOggetto
        '
        Me.txtOggetto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOggetto.Location = New System.Drawing.Point(82, 317)
        Me.txtOggetto.Name = "txtOggetto"
        Me.txtOggetto.Size = New System.Drawing.Size(773, 22)
        Me.txtOggetto.TabIndex = 921
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(25, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 922
        Me.Label1.Text = "Oggetto:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestoEmail
        '
        Me.txtTestoEmail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTestoEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestoEmail.Location = New System.Drawing.Point(10, 345)
        Me.txtTestoEmail.Name = "txtTestoEmail"
        Me.txtTestoEmail.Size = New System.Drawing.Size(845, 218)
        Me.txtTestoEmail.TabIndex = 923
        Me.txtTestoEmail.Text = ""
        '
        'txtEmailMitt
        '
        Me.txtEmailMitt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailMitt.BackColor = System.Drawing.SystemColors.Info
        Me.txtEmailMitt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailMitt.ForeColor = System.Drawing.Color.Blue
        Me.txtEmailMitt.Location = New System.Drawing.Point(129, 15)
        Me.txtEmailMitt.Name = "txtEmailMitt"
        Me.txtEmailMitt.Size = New System.Drawing.Size(726, 22)
        Me.txtEmailMitt.TabIndex = 925
        '
        'MenuOpzioniEmail
        '
        Me.MenuOpzioniEmail.BackColor = System.Drawing.Color.White
        Me.MenuOpzioniEmail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInviaConOutllok, Me.MnuInviaConEvraLix, Me.MnuSetting, Me.CHiudiMenu})
        Me.MenuOpzioniEmail.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuOpzioniEmail.Name = "ContextMenuAnteprima"
        Me.MenuOpzioniEmail.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuOpzioniEmail.Size = New System.Drawing.Size(333, 92)
        '
        'MnuInviaConOutllok
        '
        Me.MnuInviaConOutllok.BackColor = System.Drawing.Color.White
        Me.MnuInviaConOutllok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuInviaConOutllok.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuInviaConOutllok.ForeColor = System.Drawing.Color.Navy
        Me.MnuInviaConOutllok.Name = "MnuInviaConOutllok"
        Me.MnuInviaConOutllok.Size = New System.Drawing.Size(332, 22)
        Me.MnuInviaConOutllok.Text = "- Invia tramite Microsoft Outlook installato su PC"
        '
        'MnuInviaConEvraLix
        '
        Me.MnuInviaConEvraLix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuInviaConEvraLix.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MnuInviaConEvraLix.ForeColor = System.Drawing.Color.Navy
        Me.MnuInviaConEvraLix.Name = "MnuInviaConEvraLix"
        Me.MnuInviaConEvraLix.Size = New System.Drawing.Size(332, 22)
        Me.MnuInviaConEvraLix.Text = "- Invia tramite Evralix"
        '
        'MnuSetting
        '
        Me.MnuSetting.Name = "MnuSetting"
        Me.MnuSetting.Size = New System.Drawing.Size(332, 22)
        Me.MnuSetting.Text = "- Impostazioni Account"
        '
        'CHiudiMenu
        '
        Me.CHiudiMenu.ForeColor = System.Drawing.Color.Red
        Me.CHiudiMenu.Name = "CHiudiMenu"
        Me.CHiudiMenu.Size = New System.Drawing.Size(332, 22)
        Me.CHiudiMenu.Text = "- Chiudi Menu"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lnkDestinatariPredef
        '
        Me.lnkDestinatariPredef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDestinatariPredef.AutoSize = True
        Me.lnkDestinatariPredef.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDestinatariPredef.Location = New System.Drawing.Point(658, 91)
        Me.lnkDestinatariPredef.Name = "lnkDestinatariPredef"
        Me.lnkDestinatariPredef.Size = New System.Drawing.Size(197, 15)
        Me.lnkDestinatariPredef.TabIndex = 927
        Me.lnkDestinatariPredef.TabStop = True
        Me.lnkDestinatariPredef.Text = "Inserisci email destinatari predefiniti"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(634, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 13)
        Me.Label2.TabIndex = 928
        Me.Label2.Text = "(Commercialista, Email stampante remota)"
        '
        'lnkDestinatariCCnPredef
        '
        Me.lnkDestinatariCCnPredef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkDestinatariCCnPredef.AutoSize = True
        Me.lnkDestinatariCCnPredef.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lnkDestinatariCCnPredef.Location = New System.Drawing.Point(639, 190)
        Me.lnkDestinatariCCnPredef.Name = "lnkDestinatariCCnPredef"
        Me.lnkDestinatariCCnPredef.Size = New System.Drawing.Size(220, 15)
        Me.lnkDestinatariCCnPredef.TabIndex = 929
        Me.lnkDestinatariCCnPredef.TabStop = True
        Me.lnkDestinatariCCnPredef.Text = "Inserisci email destinatari Ccn predefiniti"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDallegato"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nome File"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 400
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Percorso Cartella del File"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tabella"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "IDTabella"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDModelloEmail"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgFileAllegati)
        Me.Panel1.Controls.Add(Me.btnAllegati)
        Me.Panel1.Controls.Add(Me.txtTestoEmail)
        Me.Panel1.Controls.Add(Me.lnkDestinatariCCnPredef)
        Me.Panel1.Controls.Add(Me.btnDestinatario)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnCC)
        Me.Panel1.Controls.Add(Me.lnkDestinatariPredef)
        Me.Panel1.Controls.Add(Me.btnCCN)
        Me.Panel1.Controls.Add(Me.txtDestinatario)
        Me.Panel1.Controls.Add(Me.txtEmailMitt)
        Me.Panel1.Controls.Add(Me.txtCC)
        Me.Panel1.Controls.Add(Me.btnAccountInvioDa)
        Me.Panel1.Controls.Add(Me.txtCCN)
        Me.Panel1.Controls.Add(Me.txtOggetto)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(5, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(884, 568)
        Me.Panel1.TabIndex = 930
        '
        'btnAllegati
        '
        Me.btnAllegati.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAllegati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAllegati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAllegati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAllegati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllegati.ForeColor = System.Drawing.Color.Black
        Me.btnAllegati.Image = My.Resources.Resources.w10_attach_25px
        Me.btnAllegati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAllegati.Location = New System.Drawing.Point(6, 215)
        Me.btnAllegati.Name = "btnAllegati"
        Me.btnAllegati.Size = New System.Drawing.Size(117, 30)
        Me.btnAllegati.TabIndex = 913
        Me.btnAllegati.Text = "Inser. allegati"
        Me.btnAllegati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAllegati.UseVisualStyleBackColor = False
        '
        'btnDestinatario
        '
        Me.btnDestinatario.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDestinatario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDestinatario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDestinatario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDestinatario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDestinatario.ForeColor = System.Drawing.Color.Black
        Me.btnDestinatario.Image = My.Resources.Resources.w10_contacts_25px
        Me.btnDestinatario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDestinatario.Location = New System.Drawing.Point(6, 62)
        Me.btnDestinatario.Name = "btnDestinatario"
        Me.btnDestinatario.Size = New System.Drawing.Size(117, 30)
        Me.btnDestinatario.TabIndex = 915
        Me.btnDestinatario.Text = "Destinatario..."
        Me.btnDestinatario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDestinatario.UseVisualStyleBackColor = False
        '
        'btnAccountInvioDa
        '
        Me.btnAccountInvioDa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAccountInvioDa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAccountInvioDa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAccountInvioDa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccountInvioDa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccountInvioDa.ForeColor = System.Drawing.Color.Black
        Me.btnAccountInvioDa.Image = My.Resources.Resources.w10_mail_account_25px
        Me.btnAccountInvioDa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAccountInvioDa.Location = New System.Drawing.Point(6, 11)
        Me.btnAccountInvioDa.Name = "btnAccountInvioDa"
        Me.btnAccountInvioDa.Size = New System.Drawing.Size(117, 30)
        Me.btnAccountInvioDa.TabIndex = 924
        Me.btnAccountInvioDa.Text = "Account Invio"
        Me.btnAccountInvioDa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAccountInvioDa.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Elimina"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.img_del_in_dg
        Me.DataGridViewImageColumn1.MinimumWidth = 60
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 60
        '
        'frmInviaEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(894, 635)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panPulsanti)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInviaEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invio E-mail"
        Me.panPulsanti.ResumeLayout(False)
        Me.panPulsanti.PerformLayout()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuOpzioniEmail.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panPulsanti As System.Windows.Forms.Panel
    Friend WithEvents chkINviaConfermaDiRecapito As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfermaDiLettura As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbPriorità As System.Windows.Forms.ComboBox
    Friend WithEvents btnInviaEmail As System.Windows.Forms.Button
    Friend WithEvents nbrtxt As System.Windows.Forms.TextBox
    Friend WithEvents btnAllegati As System.Windows.Forms.Button
    Friend WithEvents dgFileAllegati As System.Windows.Forms.DataGridView
    Friend WithEvents btnDestinatario As System.Windows.Forms.Button
    Friend WithEvents btnCC As System.Windows.Forms.Button
    Friend WithEvents btnCCN As System.Windows.Forms.Button
    Friend WithEvents txtDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents txtCCN As System.Windows.Forms.TextBox
    Friend WithEvents txtOggetto As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTestoEmail As System.Windows.Forms.RichTextBox
    Friend WithEvents txtEmailMitt As System.Windows.Forms.TextBox
    Friend WithEvents btnAccountInvioDa As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents MenuOpzioniEmail As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuInviaConOutllok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInviaConEvraLix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHiudiMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lnkDestinatariPredef As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lnkDestinatariCCnPredef As System.Windows.Forms.LinkLabel
    Friend WithEvents btnModelliEmail As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDallegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NomeFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Percorso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NomeTabella As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDTabella As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ExpInFattPA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_IDModelloEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_EliminaAllegato As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCloseCL As Button
    Friend WithEvents Panel1 As Panel
End Class
