<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RettificaGiacenza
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
    'Non modificarla utilizzando l'editor di codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RettificaGiacenza))
        Me.txtDescrizioneArt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.dteDataOperazione = New System.Windows.Forms.DateTimePicker()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtNuovaQta = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPrezzoU = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCodArt = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.dteDataScad = New System.Windows.Forms.DateTimePicker()
        Me.txtDataScadenza = New System.Windows.Forms.MaskedTextBox()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.lblNumSerLotto = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPrezzoUIvato = New System.Windows.Forms.TextBox()
        Me.panLottiSeriali = New System.Windows.Forms.Panel()
        Me.btnApriElencoSerialiLotti = New System.Windows.Forms.Button()
        Me.dteDataProd = New System.Windows.Forms.DateTimePicker()
        Me.txtDataProdLotto = New System.Windows.Forms.MaskedTextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtGiacenzaLottoSeriale = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTipologiaArticolo = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnCercaXCodArt = New System.Windows.Forms.Button()
        Me.btnCercaXDescrizione = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtQtàDisponibile = New System.Windows.Forms.TextBox()
        Me.panLottiSeriali.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDescrizioneArt
        '
        Me.txtDescrizioneArt.AcceptsReturn = True
        Me.txtDescrizioneArt.Enabled = False
        Me.txtDescrizioneArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizioneArt.Location = New System.Drawing.Point(8, 157)
        Me.txtDescrizioneArt.Name = "txtDescrizioneArt"
        Me.txtDescrizioneArt.ReadOnly = True
        Me.txtDescrizioneArt.Size = New System.Drawing.Size(277, 22)
        Me.txtDescrizioneArt.TabIndex = 178
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(6, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Descrizione Articolo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(8, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 182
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
        Me.cmbMagazzino.Location = New System.Drawing.Point(8, 32)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(223, 21)
        Me.cmbMagazzino.TabIndex = 181
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'dteDataOperazione
        '
        Me.dteDataOperazione.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataOperazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperazione.Location = New System.Drawing.Point(8, 25)
        Me.dteDataOperazione.Name = "dteDataOperazione"
        Me.dteDataOperazione.Size = New System.Drawing.Size(126, 22)
        Me.dteDataOperazione.TabIndex = 183
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label58.Location = New System.Drawing.Point(6, 9)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(94, 13)
        Me.Label58.TabIndex = 184
        Me.Label58.Text = "Data Operazione"
        '
        'txtNuovaQta
        '
        Me.txtNuovaQta.AcceptsReturn = True
        Me.txtNuovaQta.AcceptsTab = True
        Me.txtNuovaQta.BackColor = System.Drawing.Color.White
        Me.txtNuovaQta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNuovaQta.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtNuovaQta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNuovaQta.Location = New System.Drawing.Point(10, 19)
        Me.txtNuovaQta.Name = "txtNuovaQta"
        Me.txtNuovaQta.Size = New System.Drawing.Size(110, 29)
        Me.txtNuovaQta.TabIndex = 187
        Me.txtNuovaQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label17.Location = New System.Drawing.Point(8, 186)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 13)
        Me.Label17.TabIndex = 191
        Me.Label17.Text = "Costo Attuale € (Iva escl.)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrezzoU
        '
        Me.txtPrezzoU.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoU.Location = New System.Drawing.Point(8, 202)
        Me.txtPrezzoU.Name = "txtPrezzoU"
        Me.txtPrezzoU.ReadOnly = True
        Me.txtPrezzoU.Size = New System.Drawing.Size(132, 22)
        Me.txtPrezzoU.TabIndex = 190
        Me.txtPrezzoU.Text = "0"
        Me.txtPrezzoU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(185, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 193
        Me.Label13.Text = "Cod.Automatico"
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDArticolo.Enabled = False
        Me.txtIDArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDArticolo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDArticolo.Location = New System.Drawing.Point(185, 25)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.ReadOnly = True
        Me.txtIDArticolo.Size = New System.Drawing.Size(100, 22)
        Me.txtIDArticolo.TabIndex = 192
        Me.txtIDArticolo.TabStop = False
        Me.txtIDArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.AliceBlue
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(223, 58)
        Me.Label3.TabIndex = 194
        Me.Label3.Text = "La rettifica della quantità crea un movimento di carico o scarico che porta all'ad" &
    "eguamento desiderato della giacenza."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(6, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 196
        Me.Label4.Text = "Codice Articolo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCodArt
        '
        Me.txtCodArt.AcceptsReturn = True
        Me.txtCodArt.Enabled = False
        Me.txtCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArt.Location = New System.Drawing.Point(8, 115)
        Me.txtCodArt.Name = "txtCodArt"
        Me.txtCodArt.ReadOnly = True
        Me.txtCodArt.Size = New System.Drawing.Size(277, 22)
        Me.txtCodArt.TabIndex = 195
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label42.Location = New System.Drawing.Point(251, 14)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(82, 13)
        Me.Label42.TabIndex = 673
        Me.Label42.Text = "Data Scadenza"
        '
        'dteDataScad
        '
        Me.dteDataScad.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataScad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScad.Location = New System.Drawing.Point(333, 27)
        Me.dteDataScad.Name = "dteDataScad"
        Me.dteDataScad.Size = New System.Drawing.Size(17, 22)
        Me.dteDataScad.TabIndex = 672
        Me.dteDataScad.TabStop = False
        '
        'txtDataScadenza
        '
        Me.txtDataScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDataScadenza.Location = New System.Drawing.Point(252, 27)
        Me.txtDataScadenza.Mask = "00/00/0000"
        Me.txtDataScadenza.Name = "txtDataScadenza"
        Me.txtDataScadenza.Size = New System.Drawing.Size(98, 22)
        Me.txtDataScadenza.TabIndex = 671
        Me.txtDataScadenza.ValidatingType = GetType(Date)
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtLottoSeriale.Location = New System.Drawing.Point(7, 27)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(181, 22)
        Me.txtLottoSeriale.TabIndex = 669
        '
        'lblNumSerLotto
        '
        Me.lblNumSerLotto.AutoSize = True
        Me.lblNumSerLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumSerLotto.Location = New System.Drawing.Point(7, 11)
        Me.lblNumSerLotto.Name = "lblNumSerLotto"
        Me.lblNumSerLotto.Size = New System.Drawing.Size(105, 13)
        Me.lblNumSerLotto.TabIndex = 670
        Me.lblNumSerLotto.Text = "Num Seriale / Lotto"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(164, 186)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 676
        Me.Label5.Text = "Costo Attuale € (Ivato)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrezzoUIvato
        '
        Me.txtPrezzoUIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrezzoUIvato.Location = New System.Drawing.Point(164, 202)
        Me.txtPrezzoUIvato.Name = "txtPrezzoUIvato"
        Me.txtPrezzoUIvato.ReadOnly = True
        Me.txtPrezzoUIvato.Size = New System.Drawing.Size(121, 22)
        Me.txtPrezzoUIvato.TabIndex = 675
        Me.txtPrezzoUIvato.Text = "0"
        Me.txtPrezzoUIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panLottiSeriali
        '
        Me.panLottiSeriali.BackColor = System.Drawing.SystemColors.Control
        Me.panLottiSeriali.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panLottiSeriali.Controls.Add(Me.btnApriElencoSerialiLotti)
        Me.panLottiSeriali.Controls.Add(Me.dteDataProd)
        Me.panLottiSeriali.Controls.Add(Me.txtDataProdLotto)
        Me.panLottiSeriali.Controls.Add(Me.Label91)
        Me.panLottiSeriali.Controls.Add(Me.Label6)
        Me.panLottiSeriali.Controls.Add(Me.txtLottoSeriale)
        Me.panLottiSeriali.Controls.Add(Me.txtGiacenzaLottoSeriale)
        Me.panLottiSeriali.Controls.Add(Me.lblNumSerLotto)
        Me.panLottiSeriali.Controls.Add(Me.dteDataScad)
        Me.panLottiSeriali.Controls.Add(Me.Label42)
        Me.panLottiSeriali.Controls.Add(Me.txtDataScadenza)
        Me.panLottiSeriali.Location = New System.Drawing.Point(5, 242)
        Me.panLottiSeriali.Name = "panLottiSeriali"
        Me.panLottiSeriali.Size = New System.Drawing.Size(387, 110)
        Me.panLottiSeriali.TabIndex = 677
        '
        'btnApriElencoSerialiLotti
        '
        Me.btnApriElencoSerialiLotti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElencoSerialiLotti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElencoSerialiLotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElencoSerialiLotti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElencoSerialiLotti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriElencoSerialiLotti.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriElencoSerialiLotti.Location = New System.Drawing.Point(190, 23)
        Me.btnApriElencoSerialiLotti.Name = "btnApriElencoSerialiLotti"
        Me.btnApriElencoSerialiLotti.Size = New System.Drawing.Size(30, 30)
        Me.btnApriElencoSerialiLotti.TabIndex = 747
        Me.btnApriElencoSerialiLotti.UseVisualStyleBackColor = False
        '
        'dteDataProd
        '
        Me.dteDataProd.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataProd.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataProd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataProd.Location = New System.Drawing.Point(333, 74)
        Me.dteDataProd.Name = "dteDataProd"
        Me.dteDataProd.Size = New System.Drawing.Size(17, 22)
        Me.dteDataProd.TabIndex = 696
        Me.dteDataProd.TabStop = False
        '
        'txtDataProdLotto
        '
        Me.txtDataProdLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDataProdLotto.Location = New System.Drawing.Point(252, 74)
        Me.txtDataProdLotto.Mask = "00/00/0000"
        Me.txtDataProdLotto.Name = "txtDataProdLotto"
        Me.txtDataProdLotto.Size = New System.Drawing.Size(98, 22)
        Me.txtDataProdLotto.TabIndex = 695
        Me.txtDataProdLotto.ValidatingType = GetType(Date)
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label91.Location = New System.Drawing.Point(252, 61)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(91, 13)
        Me.Label91.TabIndex = 697
        Me.Label91.Text = "Data Prod. Lotto"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(7, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 13)
        Me.Label6.TabIndex = 679
        Me.Label6.Text = "Giacenza Attuale Lotto/Seriale"
        '
        'txtGiacenzaLottoSeriale
        '
        Me.txtGiacenzaLottoSeriale.AcceptsReturn = True
        Me.txtGiacenzaLottoSeriale.AcceptsTab = True
        Me.txtGiacenzaLottoSeriale.BackColor = System.Drawing.SystemColors.Control
        Me.txtGiacenzaLottoSeriale.Enabled = False
        Me.txtGiacenzaLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtGiacenzaLottoSeriale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGiacenzaLottoSeriale.Location = New System.Drawing.Point(7, 75)
        Me.txtGiacenzaLottoSeriale.Name = "txtGiacenzaLottoSeriale"
        Me.txtGiacenzaLottoSeriale.ReadOnly = True
        Me.txtGiacenzaLottoSeriale.Size = New System.Drawing.Size(181, 22)
        Me.txtGiacenzaLottoSeriale.TabIndex = 678
        Me.txtGiacenzaLottoSeriale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(6, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 13)
        Me.Label8.TabIndex = 680
        Me.Label8.Text = "Tipologia Articolo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTipologiaArticolo
        '
        Me.txtTipologiaArticolo.AcceptsReturn = True
        Me.txtTipologiaArticolo.Enabled = False
        Me.txtTipologiaArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTipologiaArticolo.Location = New System.Drawing.Point(8, 74)
        Me.txtTipologiaArticolo.Name = "txtTipologiaArticolo"
        Me.txtTipologiaArticolo.ReadOnly = True
        Me.txtTipologiaArticolo.Size = New System.Drawing.Size(277, 22)
        Me.txtTipologiaArticolo.TabIndex = 679
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel9.Controls.Add(Me.btnAnnulla)
        Me.Panel9.Controls.Add(Me.btnConferma)
        Me.Panel9.Location = New System.Drawing.Point(5, 501)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(387, 49)
        Me.Panel9.TabIndex = 683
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
        Me.btnAnnulla.Location = New System.Drawing.Point(274, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 583
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnConferma
        '
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(3, 4)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 503
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnCercaXCodArt
        '
        Me.btnCercaXCodArt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCercaXCodArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCercaXCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCercaXCodArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCercaXCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnCercaXCodArt.Image = My.Resources.Resources.w10_search_25px
        Me.btnCercaXCodArt.Location = New System.Drawing.Point(291, 111)
        Me.btnCercaXCodArt.Name = "btnCercaXCodArt"
        Me.btnCercaXCodArt.Size = New System.Drawing.Size(30, 30)
        Me.btnCercaXCodArt.TabIndex = 745
        Me.btnCercaXCodArt.UseVisualStyleBackColor = False
        '
        'btnCercaXDescrizione
        '
        Me.btnCercaXDescrizione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCercaXDescrizione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCercaXDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCercaXDescrizione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCercaXDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnCercaXDescrizione.Image = My.Resources.Resources.w10_search_25px
        Me.btnCercaXDescrizione.Location = New System.Drawing.Point(291, 153)
        Me.btnCercaXDescrizione.Name = "btnCercaXDescrizione"
        Me.btnCercaXDescrizione.Size = New System.Drawing.Size(30, 30)
        Me.btnCercaXDescrizione.TabIndex = 746
        Me.btnCercaXDescrizione.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtPrezzoU)
        Me.Panel1.Controls.Add(Me.btnCercaXDescrizione)
        Me.Panel1.Controls.Add(Me.txtDescrizioneArt)
        Me.Panel1.Controls.Add(Me.btnCercaXCodArt)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.dteDataOperazione)
        Me.Panel1.Controls.Add(Me.txtTipologiaArticolo)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtIDArticolo)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtPrezzoUIvato)
        Me.Panel1.Controls.Add(Me.txtCodArt)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(5, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(387, 234)
        Me.Panel1.TabIndex = 747
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel19)
        Me.Panel2.Controls.Add(Me.cmbMagazzino)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(5, 357)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(387, 139)
        Me.Panel2.TabIndex = 748
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtNuovaQta)
        Me.Panel3.Location = New System.Drawing.Point(250, 76)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(130, 53)
        Me.Panel3.TabIndex = 763
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(13, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Nuova Giacenza"
        '
        'Panel19
        '
        Me.Panel19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel19.Controls.Add(Me.Label23)
        Me.Panel19.Controls.Add(Me.txtQtàDisponibile)
        Me.Panel19.Location = New System.Drawing.Point(250, 8)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(130, 53)
        Me.Panel19.TabIndex = 762
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(13, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 17)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Giacenza Attuale"
        '
        'txtQtàDisponibile
        '
        Me.txtQtàDisponibile.AcceptsReturn = True
        Me.txtQtàDisponibile.AcceptsTab = True
        Me.txtQtàDisponibile.BackColor = System.Drawing.SystemColors.Control
        Me.txtQtàDisponibile.Enabled = False
        Me.txtQtàDisponibile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtàDisponibile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtQtàDisponibile.Location = New System.Drawing.Point(10, 19)
        Me.txtQtàDisponibile.Name = "txtQtàDisponibile"
        Me.txtQtàDisponibile.ReadOnly = True
        Me.txtQtàDisponibile.Size = New System.Drawing.Size(110, 29)
        Me.txtQtàDisponibile.TabIndex = 185
        Me.txtQtàDisponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RettificaGiacenza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(397, 552)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.panLottiSeriali)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RettificaGiacenza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rettifica Giacenza"
        Me.panLottiSeriali.ResumeLayout(False)
        Me.panLottiSeriali.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtDescrizioneArt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents dteDataOperazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtNuovaQta As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzoU As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtIDArticolo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodArt As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents dteDataScad As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataScadenza As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLottoSeriale As System.Windows.Forms.TextBox
    Friend WithEvents lblNumSerLotto As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzoUIvato As System.Windows.Forms.TextBox
    Friend WithEvents panLottiSeriali As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGiacenzaLottoSeriale As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTipologiaArticolo As System.Windows.Forms.TextBox
    Friend WithEvents dteDataProd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataProdLotto As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnConferma As System.Windows.Forms.Button
    Friend WithEvents btnCercaXCodArt As System.Windows.Forms.Button
    Friend WithEvents btnApriElencoSerialiLotti As System.Windows.Forms.Button
    Friend WithEvents btnCercaXDescrizione As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtQtàDisponibile As System.Windows.Forms.TextBox
End Class
