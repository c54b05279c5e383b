<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SelezionaUtenti
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelezionaUtenti))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblCodArt = New System.Windows.Forms.Label()
        Me.txtNominativo = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgUtenti = New System.Windows.Forms.DataGridView()
        Me.IDUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataUltimoAccesso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Administrator = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Indirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Citta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CAP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Provincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cellulare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SospendiAccount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtnPos = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgUtenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel2.Controls.Add(Me.lblCodArt)
        Me.Panel2.Controls.Add(Me.txtNominativo)
        Me.Panel2.Location = New System.Drawing.Point(0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(746, 48)
        Me.Panel2.TabIndex = 5
        '
        'lblCodArt
        '
        Me.lblCodArt.AutoSize = True
        Me.lblCodArt.BackColor = System.Drawing.Color.Transparent
        Me.lblCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCodArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodArt.Location = New System.Drawing.Point(14, 5)
        Me.lblCodArt.Name = "lblCodArt"
        Me.lblCodArt.Size = New System.Drawing.Size(165, 13)
        Me.lblCodArt.TabIndex = 65
        Me.lblCodArt.Text = "Nominativo (Cognome / Nome)"
        Me.lblCodArt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtNominativo
        '
        Me.txtNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNominativo.Location = New System.Drawing.Point(12, 23)
        Me.txtNominativo.Name = "txtNominativo"
        Me.txtNominativo.Size = New System.Drawing.Size(298, 22)
        Me.txtNominativo.TabIndex = 64
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgUtenti)
        Me.Panel1.Location = New System.Drawing.Point(2, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 332)
        Me.Panel1.TabIndex = 4
        '
        'dgUtenti
        '
        Me.dgUtenti.AllowUserToAddRows = False
        Me.dgUtenti.BackgroundColor = System.Drawing.Color.White
        Me.dgUtenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUtenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDUtente, Me.NomeUtente, Me.Password, Me.DataUltimoAccesso, Me.Administrator, Me.Nominativo, Me.CodiceFiscale, Me.Indirizzo, Me.Citta, Me.CAP, Me.Provincia, Me.Telefono, Me.Cellulare, Me.SospendiAccount})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUtenti.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgUtenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUtenti.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgUtenti.Location = New System.Drawing.Point(0, 0)
        Me.dgUtenti.MultiSelect = False
        Me.dgUtenti.Name = "dgUtenti"
        Me.dgUtenti.ReadOnly = True
        Me.dgUtenti.RowHeadersVisible = False
        Me.dgUtenti.RowHeadersWidth = 4
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgUtenti.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgUtenti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgUtenti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgUtenti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgUtenti.RowTemplate.Height = 20
        Me.dgUtenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUtenti.Size = New System.Drawing.Size(744, 332)
        Me.dgUtenti.TabIndex = 0
        '
        'IDUtente
        '
        Me.IDUtente.DataPropertyName = "IDUtente"
        Me.IDUtente.HeaderText = "IDUtente"
        Me.IDUtente.Name = "IDUtente"
        Me.IDUtente.ReadOnly = True
        Me.IDUtente.Visible = False
        '
        'NomeUtente
        '
        Me.NomeUtente.DataPropertyName = "NomeUtente"
        Me.NomeUtente.HeaderText = "Nome Utente"
        Me.NomeUtente.Name = "NomeUtente"
        Me.NomeUtente.ReadOnly = True
        Me.NomeUtente.Width = 120
        '
        'Password
        '
        Me.Password.DataPropertyName = "Password"
        Me.Password.HeaderText = "Password"
        Me.Password.Name = "Password"
        Me.Password.ReadOnly = True
        Me.Password.Width = 120
        '
        'DataUltimoAccesso
        '
        Me.DataUltimoAccesso.DataPropertyName = "DataUltimoAccesso"
        DataGridViewCellStyle3.Format = "G"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataUltimoAccesso.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataUltimoAccesso.HeaderText = "Data Ultimo Accesso"
        Me.DataUltimoAccesso.Name = "DataUltimoAccesso"
        Me.DataUltimoAccesso.ReadOnly = True
        Me.DataUltimoAccesso.Width = 130
        '
        'Administrator
        '
        Me.Administrator.DataPropertyName = "Administrator"
        Me.Administrator.HeaderText = "Amministratore"
        Me.Administrator.Name = "Administrator"
        Me.Administrator.ReadOnly = True
        Me.Administrator.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Administrator.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Nominativo
        '
        Me.Nominativo.DataPropertyName = "Nominativo"
        Me.Nominativo.HeaderText = "Nominativo (Cognome / Nome)"
        Me.Nominativo.Name = "Nominativo"
        Me.Nominativo.ReadOnly = True
        Me.Nominativo.Width = 200
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.DataPropertyName = "CodiceFiscale"
        Me.CodiceFiscale.HeaderText = "Cod.Fiscale"
        Me.CodiceFiscale.Name = "CodiceFiscale"
        Me.CodiceFiscale.ReadOnly = True
        '
        'Indirizzo
        '
        Me.Indirizzo.DataPropertyName = "Indirizzo"
        Me.Indirizzo.HeaderText = "Indirizzo"
        Me.Indirizzo.Name = "Indirizzo"
        Me.Indirizzo.ReadOnly = True
        '
        'Citta
        '
        Me.Citta.DataPropertyName = "Citta"
        Me.Citta.HeaderText = "Citta"
        Me.Citta.Name = "Citta"
        Me.Citta.ReadOnly = True
        '
        'CAP
        '
        Me.CAP.DataPropertyName = "CAP"
        Me.CAP.HeaderText = "CAP"
        Me.CAP.Name = "CAP"
        Me.CAP.ReadOnly = True
        '
        'Provincia
        '
        Me.Provincia.DataPropertyName = "Provincia"
        Me.Provincia.HeaderText = "Provincia"
        Me.Provincia.Name = "Provincia"
        Me.Provincia.ReadOnly = True
        '
        'Telefono
        '
        Me.Telefono.DataPropertyName = "Telefono"
        Me.Telefono.HeaderText = "Telefono"
        Me.Telefono.Name = "Telefono"
        Me.Telefono.ReadOnly = True
        '
        'Cellulare
        '
        Me.Cellulare.DataPropertyName = "Cellulare"
        Me.Cellulare.HeaderText = "Cellulare"
        Me.Cellulare.Name = "Cellulare"
        Me.Cellulare.ReadOnly = True
        '
        'SospendiAccount
        '
        Me.SospendiAccount.DataPropertyName = "SospendiAccount"
        Me.SospendiAccount.HeaderText = "Account Sospeso"
        Me.SospendiAccount.Name = "SospendiAccount"
        Me.SospendiAccount.ReadOnly = True
        Me.SospendiAccount.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SospendiAccount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 490
        Me.Label2.Text = "riga corrente: "
        Me.Label2.Visible = False
        '
        'txtnPos
        '
        Me.txtnPos.Location = New System.Drawing.Point(119, 15)
        Me.txtnPos.Name = "txtnPos"
        Me.txtnPos.Size = New System.Drawing.Size(64, 20)
        Me.txtnPos.TabIndex = 489
        Me.txtnPos.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.OK_Button)
        Me.Panel3.Controls.Add(Me.btnElimina)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Cancel_Button)
        Me.Panel3.Controls.Add(Me.txtnPos)
        Me.Panel3.Location = New System.Drawing.Point(0, 391)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(746, 41)
        Me.Panel3.TabIndex = 492
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.ForeColor = System.Drawing.Color.Black
        Me.OK_Button.Image = My.Resources.Resources.w10_checkmark_22px
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(499, 5)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(81, 30)
        Me.OK_Button.TabIndex = 7
        Me.OK_Button.Text = "Scegli"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = My.Resources.Resources.w10_trash_22px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(580, 5)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(81, 30)
        Me.btnElimina.TabIndex = 3
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.w10_exit_22px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(661, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(81, 30)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Esci"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'SelezionaUtenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(747, 436)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelezionaUtenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelezionaUtenti"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgUtenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgUtenti As System.Windows.Forms.DataGridView
    Friend WithEvents AbilitatoDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDUtenteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceUtenteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CognomeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataNascitaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelefonoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellulareDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeUtenteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PasswordDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdministratorDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UtenteCorrenteDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnPos As System.Windows.Forms.TextBox
    Friend WithEvents lblCodArt As System.Windows.Forms.Label
    Friend WithEvents txtNominativo As System.Windows.Forms.TextBox
    Friend WithEvents IDUtente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeUtente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Password As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataUltimoAccesso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Administrator As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Nominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Indirizzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Citta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CAP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Provincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cellulare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SospendiAccount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents btnElimina As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
