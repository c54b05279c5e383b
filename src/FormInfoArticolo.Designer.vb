Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfoArticolo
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInfoArticolo))
        Me.GroupBoxlistini = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgListini = New System.Windows.Forms.DataGridView()
        Me.colDescrizioneListini = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PrzIvaEsclusa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PrzIvati = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxMagazzino = New System.Windows.Forms.GroupBox()
        Me.lblInfoPrezzo = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblGiacenza = New System.Windows.Forms.Label()
        Me.opzCambiaFornitore = New System.Windows.Forms.CheckBox()
        Me.txtIDFornitore = New System.Windows.Forms.TextBox()
        Me.lblCodArt = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblUltimoFornitore = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbFornitore = New System.Windows.Forms.ComboBox()
        Me.lblArticolo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCostoUltimoIvato = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblTotQtaScaricata = New System.Windows.Forms.Label()
        Me.lblTotQtaCaricata = New System.Windows.Forms.Label()
        Me.lblCostoUltimo = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.opzTuttiMagazzini = New System.Windows.Forms.RadioButton()
        Me.opzSelezionaMagazzino = New System.Windows.Forms.RadioButton()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxStoricoCLiente = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblPrezzoScontatoivato = New System.Windows.Forms.Label()
        Me.lblNominativo = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPrezzoScontato = New System.Windows.Forms.Label()
        Me.GroupBoxlistini.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgListini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMagazzino.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBoxStoricoCLiente.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxlistini
        '
        Me.GroupBoxlistini.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxlistini.Controls.Add(Me.Panel1)
        Me.GroupBoxlistini.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBoxlistini.Location = New System.Drawing.Point(7, 1)
        Me.GroupBoxlistini.Name = "GroupBoxlistini"
        Me.GroupBoxlistini.Size = New System.Drawing.Size(408, 265)
        Me.GroupBoxlistini.TabIndex = 0
        Me.GroupBoxlistini.TabStop = False
        Me.GroupBoxlistini.Text = "Listini Prezzi"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgListini)
        Me.Panel1.Location = New System.Drawing.Point(5, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(397, 245)
        Me.Panel1.TabIndex = 2
        '
        'dgListini
        '
        Me.dgListini.AllowUserToAddRows = False
        Me.dgListini.AllowUserToDeleteRows = False
        Me.dgListini.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgListini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgListini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescrizioneListini, Me.col_PrzIvaEsclusa, Me.col_PrzIvati})
        Me.dgListini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListini.Location = New System.Drawing.Point(0, 0)
        Me.dgListini.Name = "dgListini"
        Me.dgListini.ReadOnly = True
        Me.dgListini.RowHeadersVisible = False
        Me.dgListini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgListini.Size = New System.Drawing.Size(397, 245)
        Me.dgListini.TabIndex = 0
        '
        'colDescrizioneListini
        '
        Me.colDescrizioneListini.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescrizioneListini.DataPropertyName = "Descrizione"
        Me.colDescrizioneListini.HeaderText = "Descrizione Listini"
        Me.colDescrizioneListini.Name = "colDescrizioneListini"
        Me.colDescrizioneListini.ReadOnly = True
        '
        'col_PrzIvaEsclusa
        '
        Me.col_PrzIvaEsclusa.DataPropertyName = "Prezzo"
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_PrzIvaEsclusa.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_PrzIvaEsclusa.HeaderText = "Prz. Iva escl."
        Me.col_PrzIvaEsclusa.Name = "col_PrzIvaEsclusa"
        Me.col_PrzIvaEsclusa.ReadOnly = True
        '
        'col_PrzIvati
        '
        Me.col_PrzIvati.DataPropertyName = "PrezzoIvato"
        DataGridViewCellStyle3.NullValue = "0"
        Me.col_PrzIvati.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_PrzIvati.HeaderText = "Prz. Iva incl."
        Me.col_PrzIvati.Name = "col_PrzIvati"
        Me.col_PrzIvati.ReadOnly = True
        '
        'GroupBoxMagazzino
        '
        Me.GroupBoxMagazzino.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMagazzino.Controls.Add(Me.lblInfoPrezzo)
        Me.GroupBoxMagazzino.Controls.Add(Me.Panel10)
        Me.GroupBoxMagazzino.Controls.Add(Me.opzCambiaFornitore)
        Me.GroupBoxMagazzino.Controls.Add(Me.txtIDFornitore)
        Me.GroupBoxMagazzino.Controls.Add(Me.lblCodArt)
        Me.GroupBoxMagazzino.Controls.Add(Me.Label5)
        Me.GroupBoxMagazzino.Controls.Add(Me.lblUltimoFornitore)
        Me.GroupBoxMagazzino.Controls.Add(Me.Label3)
        Me.GroupBoxMagazzino.Controls.Add(Me.Label1)
        Me.GroupBoxMagazzino.Controls.Add(Me.cmbFornitore)
        Me.GroupBoxMagazzino.Controls.Add(Me.lblArticolo)
        Me.GroupBoxMagazzino.Controls.Add(Me.Label2)
        Me.GroupBoxMagazzino.Controls.Add(Me.lblCostoUltimoIvato)
        Me.GroupBoxMagazzino.Controls.Add(Me.Label20)
        Me.GroupBoxMagazzino.Controls.Add(Me.lblTotQtaScaricata)
        Me.GroupBoxMagazzino.Controls.Add(Me.lblTotQtaCaricata)
        Me.GroupBoxMagazzino.Controls.Add(Me.lblCostoUltimo)
        Me.GroupBoxMagazzino.Controls.Add(Me.Label23)
        Me.GroupBoxMagazzino.Controls.Add(Me.Label24)
        Me.GroupBoxMagazzino.Controls.Add(Me.opzTuttiMagazzini)
        Me.GroupBoxMagazzino.Controls.Add(Me.opzSelezionaMagazzino)
        Me.GroupBoxMagazzino.Controls.Add(Me.cmbMagazzino)
        Me.GroupBoxMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBoxMagazzino.Location = New System.Drawing.Point(7, 269)
        Me.GroupBoxMagazzino.Name = "GroupBoxMagazzino"
        Me.GroupBoxMagazzino.Size = New System.Drawing.Size(408, 297)
        Me.GroupBoxMagazzino.TabIndex = 1
        Me.GroupBoxMagazzino.TabStop = False
        Me.GroupBoxMagazzino.Text = "Situazione Magazzino"
        '
        'lblInfoPrezzo
        '
        Me.lblInfoPrezzo.BackColor = System.Drawing.SystemColors.Info
        Me.lblInfoPrezzo.Location = New System.Drawing.Point(10, 132)
        Me.lblInfoPrezzo.Name = "lblInfoPrezzo"
        Me.lblInfoPrezzo.Size = New System.Drawing.Size(351, 18)
        Me.lblInfoPrezzo.TabIndex = 609
        Me.lblInfoPrezzo.Text = "info prezzo"
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Controls.Add(Me.lblGiacenza)
        Me.Panel10.ForeColor = System.Drawing.Color.White
        Me.Panel10.Location = New System.Drawing.Point(268, 183)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(130, 48)
        Me.Panel10.TabIndex = 608
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(35, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Giacenza"
        '
        'lblGiacenza
        '
        Me.lblGiacenza.BackColor = System.Drawing.SystemColors.Control
        Me.lblGiacenza.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGiacenza.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblGiacenza.ForeColor = System.Drawing.Color.Black
        Me.lblGiacenza.Location = New System.Drawing.Point(10, 19)
        Me.lblGiacenza.Name = "lblGiacenza"
        Me.lblGiacenza.Size = New System.Drawing.Size(110, 26)
        Me.lblGiacenza.TabIndex = 595
        Me.lblGiacenza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'opzCambiaFornitore
        '
        Me.opzCambiaFornitore.AutoSize = True
        Me.opzCambiaFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCambiaFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCambiaFornitore.Location = New System.Drawing.Point(142, 273)
        Me.opzCambiaFornitore.Name = "opzCambiaFornitore"
        Me.opzCambiaFornitore.Size = New System.Drawing.Size(115, 17)
        Me.opzCambiaFornitore.TabIndex = 606
        Me.opzCambiaFornitore.Text = "Cambia Fornitore"
        Me.opzCambiaFornitore.UseVisualStyleBackColor = True
        '
        'txtIDFornitore
        '
        Me.txtIDFornitore.Location = New System.Drawing.Point(308, 82)
        Me.txtIDFornitore.Name = "txtIDFornitore"
        Me.txtIDFornitore.Size = New System.Drawing.Size(53, 22)
        Me.txtIDFornitore.TabIndex = 607
        Me.txtIDFornitore.Visible = False
        '
        'lblCodArt
        '
        Me.lblCodArt.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodArt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCodArt.Location = New System.Drawing.Point(10, 37)
        Me.lblCodArt.Name = "lblCodArt"
        Me.lblCodArt.Size = New System.Drawing.Size(110, 21)
        Me.lblCodArt.TabIndex = 604
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(10, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 603
        Me.Label5.Text = "Cod. Articolo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblUltimoFornitore
        '
        Me.lblUltimoFornitore.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblUltimoFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblUltimoFornitore.Location = New System.Drawing.Point(142, 244)
        Me.lblUltimoFornitore.Name = "lblUltimoFornitore"
        Me.lblUltimoFornitore.Size = New System.Drawing.Size(246, 21)
        Me.lblUltimoFornitore.TabIndex = 602
        Me.lblUltimoFornitore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(43, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 601
        Me.Label3.Text = "Ultimo Fornitore"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(27, 180)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 600
        Me.Label1.Text = "Costo Ultimo (Ivato)"
        '
        'cmbFornitore
        '
        Me.cmbFornitore.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbFornitore.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbFornitore.DisplayMember = "SocietàF"
        Me.cmbFornitore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFornitore.FormattingEnabled = True
        Me.cmbFornitore.Location = New System.Drawing.Point(142, 244)
        Me.cmbFornitore.Name = "cmbFornitore"
        Me.cmbFornitore.Size = New System.Drawing.Size(246, 21)
        Me.cmbFornitore.TabIndex = 605
        Me.cmbFornitore.ValueMember = "IDFornitore"
        Me.cmbFornitore.Visible = False
        '
        'lblArticolo
        '
        Me.lblArticolo.BackColor = System.Drawing.SystemColors.Control
        Me.lblArticolo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblArticolo.Location = New System.Drawing.Point(129, 37)
        Me.lblArticolo.Name = "lblArticolo"
        Me.lblArticolo.Size = New System.Drawing.Size(235, 21)
        Me.lblArticolo.TabIndex = 587
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(129, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 586
        Me.Label2.Text = "Descrizione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCostoUltimoIvato
        '
        Me.lblCostoUltimoIvato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCostoUltimoIvato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCostoUltimoIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCostoUltimoIvato.Location = New System.Drawing.Point(142, 177)
        Me.lblCostoUltimoIvato.Name = "lblCostoUltimoIvato"
        Me.lblCostoUltimoIvato.Size = New System.Drawing.Size(110, 18)
        Me.lblCostoUltimoIvato.TabIndex = 599
        Me.lblCostoUltimoIvato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label20.Location = New System.Drawing.Point(13, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(122, 13)
        Me.Label20.TabIndex = 598
        Me.Label20.Text = "Costo Ultimo (Iva escl.)"
        '
        'lblTotQtaScaricata
        '
        Me.lblTotQtaScaricata.BackColor = System.Drawing.Color.LightYellow
        Me.lblTotQtaScaricata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotQtaScaricata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotQtaScaricata.Location = New System.Drawing.Point(142, 213)
        Me.lblTotQtaScaricata.Name = "lblTotQtaScaricata"
        Me.lblTotQtaScaricata.Size = New System.Drawing.Size(110, 18)
        Me.lblTotQtaScaricata.TabIndex = 594
        Me.lblTotQtaScaricata.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotQtaCaricata
        '
        Me.lblTotQtaCaricata.BackColor = System.Drawing.Color.LightYellow
        Me.lblTotQtaCaricata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotQtaCaricata.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotQtaCaricata.Location = New System.Drawing.Point(142, 195)
        Me.lblTotQtaCaricata.Name = "lblTotQtaCaricata"
        Me.lblTotQtaCaricata.Size = New System.Drawing.Size(110, 18)
        Me.lblTotQtaCaricata.TabIndex = 593
        Me.lblTotQtaCaricata.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCostoUltimo
        '
        Me.lblCostoUltimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCostoUltimo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCostoUltimo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCostoUltimo.Location = New System.Drawing.Point(142, 159)
        Me.lblCostoUltimo.Name = "lblCostoUltimo"
        Me.lblCostoUltimo.Size = New System.Drawing.Size(110, 18)
        Me.lblCostoUltimo.TabIndex = 597
        Me.lblCostoUltimo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(40, 216)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 13)
        Me.Label23.TabIndex = 591
        Me.Label23.Text = "Qtà Tot. Scaricata"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(44, 198)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 13)
        Me.Label24.TabIndex = 589
        Me.Label24.Text = "Qtà Tot. Caricata"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opzTuttiMagazzini
        '
        Me.opzTuttiMagazzini.AutoSize = True
        Me.opzTuttiMagazzini.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzTuttiMagazzini.Checked = True
        Me.opzTuttiMagazzini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTuttiMagazzini.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzTuttiMagazzini.ForeColor = System.Drawing.Color.White
        Me.opzTuttiMagazzini.Location = New System.Drawing.Point(10, 83)
        Me.opzTuttiMagazzini.Name = "opzTuttiMagazzini"
        Me.opzTuttiMagazzini.Size = New System.Drawing.Size(110, 17)
        Me.opzTuttiMagazzini.TabIndex = 514
        Me.opzTuttiMagazzini.TabStop = True
        Me.opzTuttiMagazzini.Text = "Tutti i Magazzini"
        Me.opzTuttiMagazzini.UseVisualStyleBackColor = False
        '
        'opzSelezionaMagazzino
        '
        Me.opzSelezionaMagazzino.AutoSize = True
        Me.opzSelezionaMagazzino.BackColor = System.Drawing.SystemColors.Control
        Me.opzSelezionaMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSelezionaMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzSelezionaMagazzino.ForeColor = System.Drawing.Color.Black
        Me.opzSelezionaMagazzino.Location = New System.Drawing.Point(129, 83)
        Me.opzSelezionaMagazzino.Name = "opzSelezionaMagazzino"
        Me.opzSelezionaMagazzino.Size = New System.Drawing.Size(133, 17)
        Me.opzSelezionaMagazzino.TabIndex = 513
        Me.opzSelezionaMagazzino.Text = "Seleziona Magazzino"
        Me.opzSelezionaMagazzino.UseVisualStyleBackColor = False
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(10, 102)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(351, 21)
        Me.cmbMagazzino.TabIndex = 512
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione Listini"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Prezzo"
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Prz. Iva escl."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "PrezzoIvato"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Prz. Iva incl."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'GroupBoxStoricoCLiente
        '
        Me.GroupBoxStoricoCLiente.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxStoricoCLiente.Controls.Add(Me.Label6)
        Me.GroupBoxStoricoCLiente.Controls.Add(Me.lblPrezzoScontatoivato)
        Me.GroupBoxStoricoCLiente.Controls.Add(Me.lblNominativo)
        Me.GroupBoxStoricoCLiente.Controls.Add(Me.Label4)
        Me.GroupBoxStoricoCLiente.Controls.Add(Me.lblPrezzoScontato)
        Me.GroupBoxStoricoCLiente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBoxStoricoCLiente.Location = New System.Drawing.Point(7, 569)
        Me.GroupBoxStoricoCLiente.Name = "GroupBoxStoricoCLiente"
        Me.GroupBoxStoricoCLiente.Size = New System.Drawing.Size(408, 98)
        Me.GroupBoxStoricoCLiente.TabIndex = 2
        Me.GroupBoxStoricoCLiente.TabStop = False
        Me.GroupBoxStoricoCLiente.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(209, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 13)
        Me.Label6.TabIndex = 603
        Me.Label6.Text = "Ultimo prezzo scontato (Ivato)"
        '
        'lblPrezzoScontatoivato
        '
        Me.lblPrezzoScontatoivato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPrezzoScontatoivato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrezzoScontatoivato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPrezzoScontatoivato.Location = New System.Drawing.Point(209, 59)
        Me.lblPrezzoScontatoivato.Name = "lblPrezzoScontatoivato"
        Me.lblPrezzoScontatoivato.Size = New System.Drawing.Size(167, 21)
        Me.lblPrezzoScontatoivato.TabIndex = 602
        Me.lblPrezzoScontatoivato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNominativo
        '
        Me.lblNominativo.AutoSize = True
        Me.lblNominativo.Location = New System.Drawing.Point(6, 19)
        Me.lblNominativo.Name = "lblNominativo"
        Me.lblNominativo.Size = New System.Drawing.Size(66, 13)
        Me.lblNominativo.TabIndex = 601
        Me.lblNominativo.TabStop = True
        Me.lblNominativo.Text = "Nominativo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(32, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(174, 13)
        Me.Label4.TabIndex = 600
        Me.Label4.Text = "Ultimo prezzo scontato (Iva escl.)"
        '
        'lblPrezzoScontato
        '
        Me.lblPrezzoScontato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPrezzoScontato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrezzoScontato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPrezzoScontato.Location = New System.Drawing.Point(32, 59)
        Me.lblPrezzoScontato.Name = "lblPrezzoScontato"
        Me.lblPrezzoScontato.Size = New System.Drawing.Size(167, 21)
        Me.lblPrezzoScontato.TabIndex = 599
        Me.lblPrezzoScontato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormInfoArticolo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(422, 671)
        Me.Controls.Add(Me.GroupBoxStoricoCLiente)
        Me.Controls.Add(Me.GroupBoxMagazzino)
        Me.Controls.Add(Me.GroupBoxlistini)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInfoArticolo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info Articolo"
        Me.GroupBoxlistini.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgListini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMagazzino.ResumeLayout(False)
        Me.GroupBoxMagazzino.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBoxStoricoCLiente.ResumeLayout(False)
        Me.GroupBoxStoricoCLiente.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBoxlistini As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxMagazzino As System.Windows.Forms.GroupBox
    Friend WithEvents opzTuttiMagazzini As System.Windows.Forms.RadioButton
    Friend WithEvents opzSelezionaMagazzino As System.Windows.Forms.RadioButton
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents lblArticolo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblGiacenza As System.Windows.Forms.Label
    Friend WithEvents lblTotQtaScaricata As System.Windows.Forms.Label
    Friend WithEvents lblTotQtaCaricata As System.Windows.Forms.Label
    Friend WithEvents lblCostoUltimo As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCostoUltimoIvato As System.Windows.Forms.Label
    Friend WithEvents lblUltimoFornitore As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCodArt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents opzCambiaFornitore As System.Windows.Forms.CheckBox
    Friend WithEvents cmbFornitore As System.Windows.Forms.ComboBox
    Friend WithEvents txtIDFornitore As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgListini As System.Windows.Forms.DataGridView
    Friend WithEvents colDescrizioneListini As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PrzIvaEsclusa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PrzIvati As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBoxStoricoCLiente As System.Windows.Forms.GroupBox
    Friend WithEvents lblNominativo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPrezzoScontato As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblPrezzoScontatoivato As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblInfoPrezzo As System.Windows.Forms.Label
End Class
