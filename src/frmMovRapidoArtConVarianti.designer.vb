<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovRapidoArtConVarianti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovRapidoArtConVarianti))
        Me.lblArticolo = New System.Windows.Forms.Label()
        Me.opzCarico = New System.Windows.Forms.RadioButton()
        Me.opzRettifica = New System.Windows.Forms.RadioButton()
        Me.opzScarico = New System.Windows.Forms.RadioButton()
        Me.lblTaglia = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dteDataOperazione = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblQta = New System.Windows.Forms.Label()
        Me.txtNuovaQta = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.txtIDNominativo = New System.Windows.Forms.TextBox()
        Me.cmbRagSociale = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.panNominativo = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtQtàDisponibile = New System.Windows.Forms.TextBox()
        Me.cmbTipoConto = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.panTipoCOnto = New System.Windows.Forms.Panel()
        Me.btnRegistro = New System.Windows.Forms.Button()
        Me.cmbColori = New System.Windows.Forms.ComboBox()
        Me.cmbTaglie = New System.Windows.Forms.ComboBox()
        Me.opzAggiornaPrezzo = New System.Windows.Forms.CheckBox()
        Me.txtPrz4Dec = New System.Windows.Forms.TextBox()
        Me.txtPrezzoUIvato = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPrezzoU = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.btnColori = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.panNominativo.SuspendLayout()
        Me.panTipoCOnto.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblArticolo
        '
        Me.lblArticolo.BackColor = System.Drawing.Color.Transparent
        Me.lblArticolo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArticolo.ForeColor = System.Drawing.Color.Blue
        Me.lblArticolo.Location = New System.Drawing.Point(3, 6)
        Me.lblArticolo.Name = "lblArticolo"
        Me.lblArticolo.Size = New System.Drawing.Size(363, 18)
        Me.lblArticolo.TabIndex = 0
        Me.lblArticolo.Text = "Descrizione Articolo"
        '
        'opzCarico
        '
        Me.opzCarico.AutoSize = True
        Me.opzCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCarico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzCarico.Location = New System.Drawing.Point(159, 35)
        Me.opzCarico.Name = "opzCarico"
        Me.opzCarico.Size = New System.Drawing.Size(57, 17)
        Me.opzCarico.TabIndex = 6
        Me.opzCarico.Text = "Carico"
        Me.opzCarico.UseVisualStyleBackColor = False
        '
        'opzRettifica
        '
        Me.opzRettifica.AutoSize = True
        Me.opzRettifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzRettifica.Checked = True
        Me.opzRettifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRettifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzRettifica.ForeColor = System.Drawing.Color.White
        Me.opzRettifica.Location = New System.Drawing.Point(66, 35)
        Me.opzRettifica.Name = "opzRettifica"
        Me.opzRettifica.Size = New System.Drawing.Size(67, 17)
        Me.opzRettifica.TabIndex = 8
        Me.opzRettifica.TabStop = True
        Me.opzRettifica.Text = "Rettifica"
        Me.opzRettifica.UseVisualStyleBackColor = False
        '
        'opzScarico
        '
        Me.opzScarico.AutoSize = True
        Me.opzScarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzScarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzScarico.Location = New System.Drawing.Point(242, 35)
        Me.opzScarico.Name = "opzScarico"
        Me.opzScarico.Size = New System.Drawing.Size(61, 17)
        Me.opzScarico.TabIndex = 7
        Me.opzScarico.Text = "Scarico"
        Me.opzScarico.UseVisualStyleBackColor = True
        '
        'lblTaglia
        '
        Me.lblTaglia.BackColor = System.Drawing.Color.Transparent
        Me.lblTaglia.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTaglia.ForeColor = System.Drawing.Color.Blue
        Me.lblTaglia.Location = New System.Drawing.Point(284, 185)
        Me.lblTaglia.Name = "lblTaglia"
        Me.lblTaglia.Size = New System.Drawing.Size(76, 21)
        Me.lblTaglia.TabIndex = 9
        Me.lblTaglia.Text = "Taglia"
        Me.lblTaglia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTaglia.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(11, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Taglie disponibili"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(142, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Colore"
        '
        'dteDataOperazione
        '
        Me.dteDataOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataOperazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperazione.Location = New System.Drawing.Point(9, 21)
        Me.dteDataOperazione.Name = "dteDataOperazione"
        Me.dteDataOperazione.Size = New System.Drawing.Size(99, 22)
        Me.dteDataOperazione.TabIndex = 131
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(9, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "Data Operazione"
        '
        'lblQta
        '
        Me.lblQta.AutoSize = True
        Me.lblQta.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblQta.Location = New System.Drawing.Point(216, 74)
        Me.lblQta.Name = "lblQta"
        Me.lblQta.Size = New System.Drawing.Size(89, 13)
        Me.lblQta.TabIndex = 192
        Me.lblQta.Text = "Nuova Giacenza"
        Me.lblQta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtNuovaQta
        '
        Me.txtNuovaQta.AcceptsReturn = True
        Me.txtNuovaQta.AcceptsTab = True
        Me.txtNuovaQta.BackColor = System.Drawing.Color.LightYellow
        Me.txtNuovaQta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNuovaQta.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNuovaQta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNuovaQta.Location = New System.Drawing.Point(212, 90)
        Me.txtNuovaQta.Name = "txtNuovaQta"
        Me.txtNuovaQta.Size = New System.Drawing.Size(97, 29)
        Me.txtNuovaQta.TabIndex = 191
        Me.txtNuovaQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(127, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 190
        Me.Label10.Text = "Magazzino"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(127, 21)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(196, 21)
        Me.cmbMagazzino.TabIndex = 189
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'txtIDNominativo
        '
        Me.txtIDNominativo.Location = New System.Drawing.Point(246, 1)
        Me.txtIDNominativo.Name = "txtIDNominativo"
        Me.txtIDNominativo.Size = New System.Drawing.Size(51, 20)
        Me.txtIDNominativo.TabIndex = 465
        Me.txtIDNominativo.Visible = False
        '
        'cmbRagSociale
        '
        Me.cmbRagSociale.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbRagSociale.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbRagSociale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbRagSociale.DisplayMember = "SocietàF"
        Me.cmbRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbRagSociale.FormattingEnabled = True
        Me.cmbRagSociale.Location = New System.Drawing.Point(8, 20)
        Me.cmbRagSociale.Name = "cmbRagSociale"
        Me.cmbRagSociale.Size = New System.Drawing.Size(304, 21)
        Me.cmbRagSociale.TabIndex = 464
        Me.cmbRagSociale.ValueMember = "IDFornitore"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(8, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 466
        Me.Label5.Text = "Nominativo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'panNominativo
        '
        Me.panNominativo.Controls.Add(Me.cmbRagSociale)
        Me.panNominativo.Controls.Add(Me.Label5)
        Me.panNominativo.Controls.Add(Me.txtIDNominativo)
        Me.panNominativo.Location = New System.Drawing.Point(3, 71)
        Me.panNominativo.Name = "panNominativo"
        Me.panNominativo.Size = New System.Drawing.Size(357, 44)
        Me.panNominativo.TabIndex = 467
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label59.Location = New System.Drawing.Point(60, 74)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(115, 13)
        Me.Label59.TabIndex = 469
        Me.Label59.Text = "Tot. Giacenza Attuale"
        '
        'txtQtàDisponibile
        '
        Me.txtQtàDisponibile.AcceptsReturn = True
        Me.txtQtàDisponibile.AcceptsTab = True
        Me.txtQtàDisponibile.BackColor = System.Drawing.SystemColors.Control
        Me.txtQtàDisponibile.Enabled = False
        Me.txtQtàDisponibile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtàDisponibile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtàDisponibile.Location = New System.Drawing.Point(64, 90)
        Me.txtQtàDisponibile.Name = "txtQtàDisponibile"
        Me.txtQtàDisponibile.ReadOnly = True
        Me.txtQtàDisponibile.Size = New System.Drawing.Size(106, 29)
        Me.txtQtàDisponibile.TabIndex = 468
        Me.txtQtàDisponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTipoConto
        '
        Me.cmbTipoConto.BackColor = System.Drawing.Color.Lavender
        Me.cmbTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoConto.DisplayMember = "Descrizione"
        Me.cmbTipoConto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoConto.FormattingEnabled = True
        Me.cmbTipoConto.Location = New System.Drawing.Point(8, 17)
        Me.cmbTipoConto.Name = "cmbTipoConto"
        Me.cmbTipoConto.Size = New System.Drawing.Size(304, 21)
        Me.cmbTipoConto.TabIndex = 471
        Me.cmbTipoConto.ValueMember = "CodiceRegistro"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label37.Location = New System.Drawing.Point(8, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(132, 13)
        Me.Label37.TabIndex = 472
        Me.Label37.Text = "Contabilità - Tipo Conto"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'panTipoCOnto
        '
        Me.panTipoCOnto.Controls.Add(Me.btnRegistro)
        Me.panTipoCOnto.Controls.Add(Me.Label37)
        Me.panTipoCOnto.Controls.Add(Me.cmbTipoConto)
        Me.panTipoCOnto.Location = New System.Drawing.Point(3, 12)
        Me.panTipoCOnto.Name = "panTipoCOnto"
        Me.panTipoCOnto.Size = New System.Drawing.Size(357, 53)
        Me.panTipoCOnto.TabIndex = 474
        '
        'btnRegistro
        '
        Me.btnRegistro.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegistro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegistro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegistro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegistro.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistro.Image = My.Resources.Resources.w10_search_25px
        Me.btnRegistro.Location = New System.Drawing.Point(319, 11)
        Me.btnRegistro.Name = "btnRegistro"
        Me.btnRegistro.Size = New System.Drawing.Size(30, 30)
        Me.btnRegistro.TabIndex = 764
        Me.btnRegistro.TabStop = False
        Me.btnRegistro.UseVisualStyleBackColor = False
        '
        'cmbColori
        '
        Me.cmbColori.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbColori.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbColori.BackColor = System.Drawing.SystemColors.Info
        Me.cmbColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbColori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColori.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbColori.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbColori.ForeColor = System.Drawing.Color.Blue
        Me.cmbColori.FormattingEnabled = True
        Me.cmbColori.Location = New System.Drawing.Point(142, 53)
        Me.cmbColori.Name = "cmbColori"
        Me.cmbColori.Size = New System.Drawing.Size(173, 21)
        Me.cmbColori.TabIndex = 673
        '
        'cmbTaglie
        '
        Me.cmbTaglie.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTaglie.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTaglie.BackColor = System.Drawing.Color.White
        Me.cmbTaglie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTaglie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaglie.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTaglie.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTaglie.ForeColor = System.Drawing.Color.Blue
        Me.cmbTaglie.FormattingEnabled = True
        Me.cmbTaglie.Location = New System.Drawing.Point(11, 53)
        Me.cmbTaglie.Name = "cmbTaglie"
        Me.cmbTaglie.Size = New System.Drawing.Size(125, 21)
        Me.cmbTaglie.TabIndex = 672
        '
        'opzAggiornaPrezzo
        '
        Me.opzAggiornaPrezzo.AutoSize = True
        Me.opzAggiornaPrezzo.Checked = True
        Me.opzAggiornaPrezzo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzAggiornaPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAggiornaPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAggiornaPrezzo.Location = New System.Drawing.Point(12, 185)
        Me.opzAggiornaPrezzo.Name = "opzAggiornaPrezzo"
        Me.opzAggiornaPrezzo.Size = New System.Drawing.Size(158, 17)
        Me.opzAggiornaPrezzo.TabIndex = 679
        Me.opzAggiornaPrezzo.Text = "Aggiorna Prezzo Acquisto"
        Me.opzAggiornaPrezzo.UseVisualStyleBackColor = True
        '
        'txtPrz4Dec
        '
        Me.txtPrz4Dec.AcceptsReturn = True
        Me.txtPrz4Dec.AcceptsTab = True
        Me.txtPrz4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrz4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrz4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrz4Dec.Location = New System.Drawing.Point(256, 147)
        Me.txtPrz4Dec.Name = "txtPrz4Dec"
        Me.txtPrz4Dec.Size = New System.Drawing.Size(67, 22)
        Me.txtPrz4Dec.TabIndex = 678
        Me.txtPrz4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrz4Dec.Visible = False
        '
        'txtPrezzoUIvato
        '
        Me.txtPrezzoUIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoUIvato.Location = New System.Drawing.Point(135, 147)
        Me.txtPrezzoUIvato.Name = "txtPrezzoUIvato"
        Me.txtPrezzoUIvato.Size = New System.Drawing.Size(114, 22)
        Me.txtPrezzoUIvato.TabIndex = 673
        Me.txtPrezzoUIvato.Text = "0"
        Me.txtPrezzoUIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(135, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 13)
        Me.Label12.TabIndex = 677
        Me.Label12.Text = "Costo Unit. € (Ivato)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrezzoU
        '
        Me.txtPrezzoU.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoU.Location = New System.Drawing.Point(11, 147)
        Me.txtPrezzoU.Name = "txtPrezzoU"
        Me.txtPrezzoU.Size = New System.Drawing.Size(118, 22)
        Me.txtPrezzoU.TabIndex = 672
        Me.txtPrezzoU.Text = "0"
        Me.txtPrezzoU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label17.Location = New System.Drawing.Point(11, 131)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 13)
        Me.Label17.TabIndex = 674
        Me.Label17.Text = "Costo Unit. € (Iva escl.)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(11, 100)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(303, 21)
        Me.cmbCodiceIVA.TabIndex = 671
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(11, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 13)
        Me.Label14.TabIndex = 675
        Me.Label14.Text = "Aliq. IVA (%)"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnConferma)
        Me.Panel1.Controls.Add(Me.Cancel_Button)
        Me.Panel1.Location = New System.Drawing.Point(2, 550)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(369, 48)
        Me.Panel1.TabIndex = 758
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_movimenta_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(3, 3)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 763
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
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
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(256, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 756
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.opzScarico)
        Me.Panel2.Controls.Add(Me.opzRettifica)
        Me.Panel2.Controls.Add(Me.opzCarico)
        Me.Panel2.Location = New System.Drawing.Point(2, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(369, 62)
        Me.Panel2.TabIndex = 759
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(128, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 473
        Me.Label4.Text = "Scegli operazione"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.btnDescIVA)
        Me.Panel3.Controls.Add(Me.lblArticolo)
        Me.Panel3.Controls.Add(Me.btnColori)
        Me.Panel3.Controls.Add(Me.cmbColori)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.lblTaglia)
        Me.Panel3.Controls.Add(Me.cmbTaglie)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.opzAggiornaPrezzo)
        Me.Panel3.Controls.Add(Me.txtPrezzoU)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.txtPrz4Dec)
        Me.Panel3.Controls.Add(Me.txtPrezzoUIvato)
        Me.Panel3.Location = New System.Drawing.Point(2, 69)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(369, 212)
        Me.Panel3.TabIndex = 760
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(322, 94)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 763
        Me.btnDescIVA.TabStop = False
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'btnColori
        '
        Me.btnColori.BackColor = System.Drawing.Color.GhostWhite
        Me.btnColori.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColori.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColori.Image = My.Resources.Resources.w10_search_25px
        Me.btnColori.Location = New System.Drawing.Point(322, 48)
        Me.btnColori.Name = "btnColori"
        Me.btnColori.Size = New System.Drawing.Size(30, 30)
        Me.btnColori.TabIndex = 762
        Me.btnColori.TabStop = False
        Me.btnColori.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.panTipoCOnto)
        Me.Panel4.Controls.Add(Me.panNominativo)
        Me.Panel4.Location = New System.Drawing.Point(2, 286)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(369, 122)
        Me.Panel4.TabIndex = 761
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.cmbMagazzino)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.txtNuovaQta)
        Me.Panel5.Controls.Add(Me.dteDataOperazione)
        Me.Panel5.Controls.Add(Me.Label59)
        Me.Panel5.Controls.Add(Me.lblQta)
        Me.Panel5.Controls.Add(Me.txtQtàDisponibile)
        Me.Panel5.Location = New System.Drawing.Point(2, 414)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(369, 130)
        Me.Panel5.TabIndex = 762
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(175, 87)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 470
        Me.PictureBox1.TabStop = False
        '
        'frmMovRapidoArtConVarianti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(375, 600)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMovRapidoArtConVarianti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimenta Varianti"
        Me.panNominativo.ResumeLayout(False)
        Me.panNominativo.PerformLayout()
        Me.panTipoCOnto.ResumeLayout(False)
        Me.panTipoCOnto.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblArticolo As System.Windows.Forms.Label
    Friend WithEvents opzCarico As System.Windows.Forms.RadioButton
    Friend WithEvents opzRettifica As System.Windows.Forms.RadioButton
    Friend WithEvents opzScarico As System.Windows.Forms.RadioButton
    Friend WithEvents lblTaglia As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dteDataOperazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblQta As System.Windows.Forms.Label
    Friend WithEvents txtNuovaQta As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents txtIDNominativo As System.Windows.Forms.TextBox
    Friend WithEvents cmbRagSociale As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents panNominativo As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtQtàDisponibile As System.Windows.Forms.TextBox
    Friend WithEvents cmbTipoConto As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents panTipoCOnto As System.Windows.Forms.Panel
    Friend WithEvents txtPrezzoUIvato As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzoU As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbCodiceIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPrz4Dec As System.Windows.Forms.TextBox
    Friend WithEvents opzAggiornaPrezzo As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmbTaglie As System.Windows.Forms.ComboBox
    Friend WithEvents cmbColori As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnColori As System.Windows.Forms.Button
    Friend WithEvents btnRegistro As System.Windows.Forms.Button
    Friend WithEvents btnDescIVA As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnConferma As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
