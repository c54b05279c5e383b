<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NuovoMovimentoContabile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NuovoMovimentoContabile))
        Me.txtIDPrimaNotaContabile = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbPagamento = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescOperazione = New System.Windows.Forms.TextBox()
        Me.btnElencoVoci = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbTipoConto = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.dteDataOperaz = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDataOperazione = New System.Windows.Forms.MaskedTextBox()
        Me.txtInsCodIva = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblInfoCodIva = New System.Windows.Forms.Label()
        Me.opzSelezionaIVA = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnElencoCodIva = New System.Windows.Forms.Button()
        Me.txtIDCodIva = New System.Windows.Forms.TextBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbSelNominativo = New System.Windows.Forms.ComboBox()
        Me.cmbRagSociale = New System.Windows.Forms.ComboBox()
        Me.btnPagamento = New System.Windows.Forms.Button()
        Me.txtImporto4Dec = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.panTipologiaConto = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCercaPerCodConto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTipologia = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtImportoImponibile = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtImportoIva = New System.Windows.Forms.TextBox()
        Me.panBanche = New System.Windows.Forms.Panel()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.cmbNsBanca = New System.Windows.Forms.ComboBox()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.txtIDNominativo = New System.Windows.Forms.TextBox()
        Me.txtIDPagamento = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.opzEntrate = New System.Windows.Forms.RadioButton()
        Me.opzUscite = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnInserisci = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnCancAgente = New System.Windows.Forms.Button()
        Me.txtAgente = New System.Windows.Forms.TextBox()
        Me.btnAgente = New System.Windows.Forms.Button()
        Me.txtIDAgente = New System.Windows.Forms.TextBox()
        Me.lblAgente = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panTipologiaConto.SuspendLayout()
        Me.panBanche.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIDPrimaNotaContabile
        '
        Me.txtIDPrimaNotaContabile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDPrimaNotaContabile.Location = New System.Drawing.Point(226, 11)
        Me.txtIDPrimaNotaContabile.Name = "txtIDPrimaNotaContabile"
        Me.txtIDPrimaNotaContabile.Size = New System.Drawing.Size(28, 22)
        Me.txtIDPrimaNotaContabile.TabIndex = 496
        Me.txtIDPrimaNotaContabile.TabStop = False
        Me.txtIDPrimaNotaContabile.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(9, 89)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 13)
        Me.Label33.TabIndex = 494
        Me.Label33.Text = "Modalità di pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbPagamento
        '
        Me.cmbPagamento.BackColor = System.Drawing.Color.Lavender
        Me.cmbPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPagamento.DisplayMember = "descrizione"
        Me.cmbPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPagamento.FormattingEnabled = True
        Me.cmbPagamento.Location = New System.Drawing.Point(5, 105)
        Me.cmbPagamento.Name = "cmbPagamento"
        Me.cmbPagamento.Size = New System.Drawing.Size(524, 21)
        Me.cmbPagamento.TabIndex = 9
        Me.cmbPagamento.ValueMember = "IDModPagamento"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 485
        Me.Label1.Text = "Descrizione Operazione:"
        '
        'txtDescOperazione
        '
        Me.txtDescOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescOperazione.Location = New System.Drawing.Point(5, 25)
        Me.txtDescOperazione.Multiline = True
        Me.txtDescOperazione.Name = "txtDescOperazione"
        Me.txtDescOperazione.Size = New System.Drawing.Size(563, 60)
        Me.txtDescOperazione.TabIndex = 4
        '
        'btnElencoVoci
        '
        Me.btnElencoVoci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoVoci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoVoci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoVoci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoVoci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoVoci.ForeColor = System.Drawing.Color.Black
        Me.btnElencoVoci.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoVoci.Location = New System.Drawing.Point(534, 20)
        Me.btnElencoVoci.Name = "btnElencoVoci"
        Me.btnElencoVoci.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoVoci.TabIndex = 3
        Me.btnElencoVoci.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(128, 6)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(132, 13)
        Me.Label43.TabIndex = 507
        Me.Label43.Text = "Contabilità - Tipo Conto"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbTipoConto
        '
        Me.cmbTipoConto.BackColor = System.Drawing.Color.Lavender
        Me.cmbTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoConto.DisplayMember = "Descrizione"
        Me.cmbTipoConto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoConto.FormattingEnabled = True
        Me.cmbTipoConto.Location = New System.Drawing.Point(121, 25)
        Me.cmbTipoConto.Name = "cmbTipoConto"
        Me.cmbTipoConto.Size = New System.Drawing.Size(321, 21)
        Me.cmbTipoConto.TabIndex = 1
        Me.cmbTipoConto.ValueMember = "CodiceRegistro"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel2.Controls.Add(Me.dteDataOperaz)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.txtDataOperazione)
        Me.Panel2.Controls.Add(Me.txtInsCodIva)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.lblInfoCodIva)
        Me.Panel2.Controls.Add(Me.opzSelezionaIVA)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.btnElencoCodIva)
        Me.Panel2.Controls.Add(Me.txtIDCodIva)
        Me.Panel2.Location = New System.Drawing.Point(7, 384)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(574, 85)
        Me.Panel2.TabIndex = 14
        Me.Panel2.TabStop = True
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(120, 44)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(268, 21)
        Me.cmbCodiceIVA.TabIndex = 17
        '
        'dteDataOperaz
        '
        Me.dteDataOperaz.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperaz.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperaz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperaz.Location = New System.Drawing.Point(541, 45)
        Me.dteDataOperaz.Name = "dteDataOperaz"
        Me.dteDataOperaz.Size = New System.Drawing.Size(17, 22)
        Me.dteDataOperaz.TabIndex = 667
        Me.dteDataOperaz.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(442, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 668
        Me.Label16.Text = "Data Operazione:"
        '
        'txtDataOperazione
        '
        Me.txtDataOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataOperazione.Location = New System.Drawing.Point(445, 45)
        Me.txtDataOperazione.Mask = "00/00/0000"
        Me.txtDataOperazione.Name = "txtDataOperazione"
        Me.txtDataOperazione.Size = New System.Drawing.Size(113, 22)
        Me.txtDataOperazione.TabIndex = 19
        Me.txtDataOperazione.ValidatingType = GetType(Date)
        '
        'txtInsCodIva
        '
        Me.txtInsCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsCodIva.Location = New System.Drawing.Point(5, 44)
        Me.txtInsCodIva.Name = "txtInsCodIva"
        Me.txtInsCodIva.Size = New System.Drawing.Size(110, 22)
        Me.txtInsCodIva.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 552
        Me.Label12.Text = "Codice Iva"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblInfoCodIva
        '
        Me.lblInfoCodIva.AutoSize = True
        Me.lblInfoCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCodIva.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblInfoCodIva.Location = New System.Drawing.Point(5, 67)
        Me.lblInfoCodIva.Name = "lblInfoCodIva"
        Me.lblInfoCodIva.Size = New System.Drawing.Size(75, 13)
        Me.lblInfoCodIva.TabIndex = 553
        Me.lblInfoCodIva.Text = "filtro / ricerca"
        Me.lblInfoCodIva.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'opzSelezionaIVA
        '
        Me.opzSelezionaIVA.AutoSize = True
        Me.opzSelezionaIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzSelezionaIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzSelezionaIVA.Location = New System.Drawing.Point(5, 3)
        Me.opzSelezionaIVA.Name = "opzSelezionaIVA"
        Me.opzSelezionaIVA.Size = New System.Drawing.Size(140, 17)
        Me.opzSelezionaIVA.TabIndex = 15
        Me.opzSelezionaIVA.Text = "Specifica Aliquota IVA:"
        Me.opzSelezionaIVA.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(118, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 13)
        Me.Label13.TabIndex = 556
        Me.Label13.Text = "Descrizione Iva"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnElencoCodIva
        '
        Me.btnElencoCodIva.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoCodIva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoCodIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoCodIva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoCodIva.ForeColor = System.Drawing.Color.Black
        Me.btnElencoCodIva.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoCodIva.Location = New System.Drawing.Point(394, 39)
        Me.btnElencoCodIva.Name = "btnElencoCodIva"
        Me.btnElencoCodIva.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoCodIva.TabIndex = 18
        Me.btnElencoCodIva.UseVisualStyleBackColor = False
        '
        'txtIDCodIva
        '
        Me.txtIDCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCodIva.Location = New System.Drawing.Point(246, 18)
        Me.txtIDCodIva.Name = "txtIDCodIva"
        Me.txtIDCodIva.Size = New System.Drawing.Size(73, 22)
        Me.txtIDCodIva.TabIndex = 557
        Me.txtIDCodIva.TabStop = False
        Me.txtIDCodIva.Visible = False
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(5, 24)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(558, 60)
        Me.txtNote.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 551
        Me.Label6.Text = "Note:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnCancAgente)
        Me.Panel1.Controls.Add(Me.txtAgente)
        Me.Panel1.Controls.Add(Me.btnAgente)
        Me.Panel1.Controls.Add(Me.txtIDAgente)
        Me.Panel1.Controls.Add(Me.lblAgente)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.cmbSelNominativo)
        Me.Panel1.Controls.Add(Me.cmbRagSociale)
        Me.Panel1.Controls.Add(Me.cmbPagamento)
        Me.Panel1.Controls.Add(Me.btnPagamento)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Location = New System.Drawing.Point(7, 247)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(574, 133)
        Me.Panel1.TabIndex = 11
        Me.Panel1.TabStop = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(9, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 13)
        Me.Label15.TabIndex = 495
        Me.Label15.Text = "Cliente / Fornitore"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbSelNominativo
        '
        Me.cmbSelNominativo.BackColor = System.Drawing.Color.Lavender
        Me.cmbSelNominativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSelNominativo.DisplayMember = "Descrizione"
        Me.cmbSelNominativo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSelNominativo.FormattingEnabled = True
        Me.cmbSelNominativo.Items.AddRange(New Object() {"Seleziona Cliente\Fornitore", "Cliente", "Fornitore"})
        Me.cmbSelNominativo.Location = New System.Drawing.Point(5, 20)
        Me.cmbSelNominativo.Name = "cmbSelNominativo"
        Me.cmbSelNominativo.Size = New System.Drawing.Size(184, 21)
        Me.cmbSelNominativo.TabIndex = 12
        '
        'cmbRagSociale
        '
        Me.cmbRagSociale.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbRagSociale.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbRagSociale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbRagSociale.DisplayMember = "SocietàF"
        Me.cmbRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRagSociale.FormattingEnabled = True
        Me.cmbRagSociale.Location = New System.Drawing.Point(193, 20)
        Me.cmbRagSociale.Name = "cmbRagSociale"
        Me.cmbRagSociale.Size = New System.Drawing.Size(377, 21)
        Me.cmbRagSociale.TabIndex = 13
        Me.cmbRagSociale.ValueMember = "IDFornitore"
        '
        'btnPagamento
        '
        Me.btnPagamento.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPagamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagamento.ForeColor = System.Drawing.Color.Black
        Me.btnPagamento.Image = My.Resources.Resources.w10_search_25px
        Me.btnPagamento.Location = New System.Drawing.Point(534, 100)
        Me.btnPagamento.Name = "btnPagamento"
        Me.btnPagamento.Size = New System.Drawing.Size(30, 30)
        Me.btnPagamento.TabIndex = 10
        Me.btnPagamento.UseVisualStyleBackColor = False
        '
        'txtImporto4Dec
        '
        Me.txtImporto4Dec.AcceptsReturn = True
        Me.txtImporto4Dec.AcceptsTab = True
        Me.txtImporto4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtImporto4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporto4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImporto4Dec.Location = New System.Drawing.Point(322, 13)
        Me.txtImporto4Dec.Name = "txtImporto4Dec"
        Me.txtImporto4Dec.Size = New System.Drawing.Size(28, 22)
        Me.txtImporto4Dec.TabIndex = 662
        Me.txtImporto4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtImporto4Dec.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(463, 91)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 13)
        Me.Label14.TabIndex = 661
        Me.Label14.Text = "Importo Imponibile"
        Me.Label14.Visible = False
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.BackColor = System.Drawing.Color.Lavender
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DisplayMember = "descrizione"
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Cassa", "Banca", "Fuori Cassa\Storno Fattura"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(5, 41)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(190, 21)
        Me.cmbAccreditoIn.TabIndex = 5
        '
        'panTipologiaConto
        '
        Me.panTipologiaConto.BackColor = System.Drawing.SystemColors.Control
        Me.panTipologiaConto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTipologiaConto.Controls.Add(Me.Label94)
        Me.panTipologiaConto.Controls.Add(Me.Label9)
        Me.panTipologiaConto.Controls.Add(Me.txtCercaPerCodConto)
        Me.panTipologiaConto.Controls.Add(Me.cmbTipoConto)
        Me.panTipologiaConto.Controls.Add(Me.Label3)
        Me.panTipologiaConto.Controls.Add(Me.Label43)
        Me.panTipologiaConto.Controls.Add(Me.txtTipologia)
        Me.panTipologiaConto.Controls.Add(Me.btnElencoVoci)
        Me.panTipologiaConto.Location = New System.Drawing.Point(7, 3)
        Me.panTipologiaConto.Name = "panTipologiaConto"
        Me.panTipologiaConto.Size = New System.Drawing.Size(574, 65)
        Me.panTipologiaConto.TabIndex = 0
        Me.panTipologiaConto.TabStop = True
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.White
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(5, 45)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(110, 15)
        Me.Label94.TabIndex = 727
        Me.Label94.Text = "+'Invio' per ricerca"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 549
        Me.Label9.Text = "Codice Conto"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCercaPerCodConto
        '
        Me.txtCercaPerCodConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaPerCodConto.Location = New System.Drawing.Point(5, 24)
        Me.txtCercaPerCodConto.Name = "txtCercaPerCodConto"
        Me.txtCercaPerCodConto.Size = New System.Drawing.Size(110, 22)
        Me.txtCercaPerCodConto.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(448, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 547
        Me.Label3.Text = "Tipologia"
        '
        'txtTipologia
        '
        Me.txtTipologia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipologia.Location = New System.Drawing.Point(445, 24)
        Me.txtTipologia.Name = "txtTipologia"
        Me.txtTipologia.ReadOnly = True
        Me.txtTipologia.Size = New System.Drawing.Size(84, 22)
        Me.txtTipologia.TabIndex = 2
        Me.txtTipologia.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(184, 26)
        Me.Label7.TabIndex = 537
        Me.Label7.Text = "Tipo Movimento: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Cassa \ Banca \ Fuori Cassa " & _
    "Banca)"
        '
        'txtImportoImponibile
        '
        Me.txtImportoImponibile.AcceptsReturn = True
        Me.txtImportoImponibile.AcceptsTab = True
        Me.txtImportoImponibile.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoImponibile.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoImponibile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImportoImponibile.Location = New System.Drawing.Point(464, 111)
        Me.txtImportoImponibile.Name = "txtImportoImponibile"
        Me.txtImportoImponibile.Size = New System.Drawing.Size(105, 25)
        Me.txtImportoImponibile.TabIndex = 660
        Me.txtImportoImponibile.TabStop = False
        Me.txtImportoImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtImportoImponibile.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(376, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 659
        Me.Label10.Text = "Importo iva"
        Me.Label10.Visible = False
        '
        'txtImportoIva
        '
        Me.txtImportoIva.AcceptsReturn = True
        Me.txtImportoIva.AcceptsTab = True
        Me.txtImportoIva.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoIva.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoIva.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImportoIva.Location = New System.Drawing.Point(372, 111)
        Me.txtImportoIva.Name = "txtImportoIva"
        Me.txtImportoIva.Size = New System.Drawing.Size(79, 25)
        Me.txtImportoIva.TabIndex = 658
        Me.txtImportoIva.TabStop = False
        Me.txtImportoIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtImportoIva.Visible = False
        '
        'panBanche
        '
        Me.panBanche.BackColor = System.Drawing.SystemColors.Control
        Me.panBanche.Controls.Add(Me.txtIDBancaNs)
        Me.panBanche.Controls.Add(Me.cmbNsBanca)
        Me.panBanche.Controls.Add(Me.btnBanca)
        Me.panBanche.Controls.Add(Me.Label20)
        Me.panBanche.Location = New System.Drawing.Point(199, -7)
        Me.panBanche.Name = "panBanche"
        Me.panBanche.Size = New System.Drawing.Size(374, 70)
        Me.panBanche.TabIndex = 6
        Me.panBanche.TabStop = True
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(278, 13)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(51, 22)
        Me.txtIDBancaNs.TabIndex = 652
        Me.txtIDBancaNs.Visible = False
        '
        'cmbNsBanca
        '
        Me.cmbNsBanca.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmbNsBanca.BackColor = System.Drawing.Color.Lavender
        Me.cmbNsBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNsBanca.DisplayMember = "descrizione"
        Me.cmbNsBanca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNsBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNsBanca.FormattingEnabled = True
        Me.cmbNsBanca.Location = New System.Drawing.Point(7, 41)
        Me.cmbNsBanca.Name = "cmbNsBanca"
        Me.cmbNsBanca.Size = New System.Drawing.Size(322, 21)
        Me.cmbNsBanca.TabIndex = 7
        Me.cmbNsBanca.ValueMember = "IDModPagamento"
        '
        'btnBanca
        '
        Me.btnBanca.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBanca.ForeColor = System.Drawing.Color.Black
        Me.btnBanca.Image = My.Resources.Resources.w10_search_25px
        Me.btnBanca.Location = New System.Drawing.Point(334, 37)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 8
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 13)
        Me.Label20.TabIndex = 649
        Me.Label20.Text = "Banca Rif. ns Azienda"
        '
        'txtImporto
        '
        Me.txtImporto.AcceptsReturn = True
        Me.txtImporto.AcceptsTab = True
        Me.txtImporto.BackColor = System.Drawing.SystemColors.Window
        Me.txtImporto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImporto.Location = New System.Drawing.Point(251, 111)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(118, 25)
        Me.txtImporto.TabIndex = 23
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIDNominativo
        '
        Me.txtIDNominativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDNominativo.Location = New System.Drawing.Point(288, 11)
        Me.txtIDNominativo.Name = "txtIDNominativo"
        Me.txtIDNominativo.Size = New System.Drawing.Size(28, 22)
        Me.txtIDNominativo.TabIndex = 656
        Me.txtIDNominativo.TabStop = False
        Me.txtIDNominativo.Visible = False
        '
        'txtIDPagamento
        '
        Me.txtIDPagamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDPagamento.Location = New System.Drawing.Point(257, 11)
        Me.txtIDPagamento.Name = "txtIDPagamento"
        Me.txtIDPagamento.Size = New System.Drawing.Size(28, 22)
        Me.txtIDPagamento.TabIndex = 513
        Me.txtIDPagamento.TabStop = False
        Me.txtIDPagamento.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(258, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 13)
        Me.Label8.TabIndex = 542
        Me.Label8.Text = "Importo € (iva incl.)"
        '
        'opzEntrate
        '
        Me.opzEntrate.AutoSize = True
        Me.opzEntrate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEntrate.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEntrate.ForeColor = System.Drawing.Color.DarkGreen
        Me.opzEntrate.Location = New System.Drawing.Point(6, 13)
        Me.opzEntrate.Name = "opzEntrate"
        Me.opzEntrate.Size = New System.Drawing.Size(111, 29)
        Me.opzEntrate.TabIndex = 21
        Me.opzEntrate.Text = "ENTRATA"
        Me.opzEntrate.UseVisualStyleBackColor = True
        '
        'opzUscite
        '
        Me.opzUscite.AutoSize = True
        Me.opzUscite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUscite.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzUscite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.opzUscite.Location = New System.Drawing.Point(126, 13)
        Me.opzUscite.Name = "opzUscite"
        Me.opzUscite.Size = New System.Drawing.Size(93, 29)
        Me.opzUscite.TabIndex = 22
        Me.opzUscite.Text = "USCITA"
        Me.opzUscite.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txtDescOperazione)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(7, 72)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(574, 95)
        Me.Panel3.TabIndex = 663
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnInserisci)
        Me.Panel4.Controls.Add(Me.btnAnnulla)
        Me.Panel4.Controls.Add(Me.txtImporto4Dec)
        Me.Panel4.Controls.Add(Me.txtIDPrimaNotaContabile)
        Me.Panel4.Controls.Add(Me.txtIDNominativo)
        Me.Panel4.Controls.Add(Me.txtIDPagamento)
        Me.Panel4.Location = New System.Drawing.Point(7, 639)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(574, 44)
        Me.Panel4.TabIndex = 726
        '
        'btnInserisci
        '
        Me.btnInserisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInserisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInserisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInserisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInserisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisci.ForeColor = System.Drawing.Color.Black
        Me.btnInserisci.Image = My.Resources.Resources.w10_save_close_32px
        Me.btnInserisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInserisci.Location = New System.Drawing.Point(6, 1)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(110, 40)
        Me.btnInserisci.TabIndex = 894
        Me.btnInserisci.Text = "Registra"
        Me.btnInserisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInserisci.UseVisualStyleBackColor = False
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
        Me.btnAnnulla.Location = New System.Drawing.Point(453, 1)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 889
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.cmbAccreditoIn)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.panBanche)
        Me.Panel5.Location = New System.Drawing.Point(7, 172)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(574, 70)
        Me.Panel5.TabIndex = 728
        Me.Panel5.TabStop = True
        '
        'Panel6
        '
        Me.Panel6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.txtImportoImponibile)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.txtNote)
        Me.Panel6.Controls.Add(Me.txtImportoIva)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.txtImporto)
        Me.Panel6.Location = New System.Drawing.Point(7, 473)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(574, 162)
        Me.Panel6.TabIndex = 729
        Me.Panel6.TabStop = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.opzUscite)
        Me.Panel7.Controls.Add(Me.opzEntrate)
        Me.Panel7.Location = New System.Drawing.Point(6, 94)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(231, 54)
        Me.Panel7.TabIndex = 730
        '
        'btnCancAgente
        '
        Me.btnCancAgente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCancAgente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancAgente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancAgente.Image = My.Resources.Resources.w10minus_25px
        Me.btnCancAgente.Location = New System.Drawing.Point(499, 52)
        Me.btnCancAgente.Name = "btnCancAgente"
        Me.btnCancAgente.Size = New System.Drawing.Size(32, 30)
        Me.btnCancAgente.TabIndex = 700
        Me.btnCancAgente.TabStop = False
        Me.btnCancAgente.UseVisualStyleBackColor = False
        '
        'txtAgente
        '
        Me.txtAgente.AcceptsReturn = True
        Me.txtAgente.AcceptsTab = True
        Me.txtAgente.BackColor = System.Drawing.Color.White
        Me.txtAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgente.Location = New System.Drawing.Point(5, 60)
        Me.txtAgente.Name = "txtAgente"
        Me.txtAgente.ReadOnly = True
        Me.txtAgente.Size = New System.Drawing.Size(488, 22)
        Me.txtAgente.TabIndex = 696
        '
        'btnAgente
        '
        Me.btnAgente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAgente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgente.ForeColor = System.Drawing.Color.Black
        Me.btnAgente.Image = My.Resources.Resources.w10_search_25px
        Me.btnAgente.Location = New System.Drawing.Point(534, 52)
        Me.btnAgente.Name = "btnAgente"
        Me.btnAgente.Size = New System.Drawing.Size(30, 30)
        Me.btnAgente.TabIndex = 697
        Me.btnAgente.TabStop = False
        Me.btnAgente.UseVisualStyleBackColor = False
        '
        'txtIDAgente
        '
        Me.txtIDAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAgente.Location = New System.Drawing.Point(457, 80)
        Me.txtIDAgente.Name = "txtIDAgente"
        Me.txtIDAgente.Size = New System.Drawing.Size(36, 22)
        Me.txtIDAgente.TabIndex = 699
        Me.txtIDAgente.Visible = False
        '
        'lblAgente
        '
        Me.lblAgente.AutoSize = True
        Me.lblAgente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgente.Location = New System.Drawing.Point(9, 44)
        Me.lblAgente.Name = "lblAgente"
        Me.lblAgente.Size = New System.Drawing.Size(47, 13)
        Me.lblAgente.TabIndex = 698
        Me.lblAgente.Text = "Agente:"
        Me.lblAgente.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'NuovoMovimentoContabile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(587, 686)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panTipologiaConto)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NuovoMovimentoContabile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuovo Movimento Contabile"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panTipologiaConto.ResumeLayout(False)
        Me.panTipologiaConto.PerformLayout()
        Me.panBanche.ResumeLayout(False)
        Me.panBanche.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtIDPrimaNotaContabile As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescOperazione As System.Windows.Forms.TextBox
    Friend WithEvents btnElencoVoci As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoConto As System.Windows.Forms.ComboBox
    Friend WithEvents opzEntrate As System.Windows.Forms.RadioButton
    Friend WithEvents opzUscite As System.Windows.Forms.RadioButton
    Friend WithEvents btnPagamento As System.Windows.Forms.Button
    Friend WithEvents txtIDPagamento As System.Windows.Forms.TextBox
    Friend WithEvents cmbAccreditoIn As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtIDBancaNs As System.Windows.Forms.TextBox
    Friend WithEvents btnBanca As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbNsBanca As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTipologia As System.Windows.Forms.TextBox
    Friend WithEvents panTipologiaConto As System.Windows.Forms.Panel
    Friend WithEvents panBanche As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbSelNominativo As System.Windows.Forms.ComboBox
    Friend WithEvents txtIDNominativo As System.Windows.Forms.TextBox
    Friend WithEvents cmbRagSociale As System.Windows.Forms.ComboBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCercaPerCodConto As System.Windows.Forms.TextBox
    Friend WithEvents opzSelezionaIVA As System.Windows.Forms.CheckBox
    Friend WithEvents txtImporto As System.Windows.Forms.TextBox
    Friend WithEvents lblInfoCodIva As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtInsCodIva As System.Windows.Forms.TextBox
    Friend WithEvents btnElencoCodIva As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtIDCodIva As System.Windows.Forms.TextBox
    Friend WithEvents cmbCodiceIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtImportoImponibile As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtImportoIva As System.Windows.Forms.TextBox
    Friend WithEvents txtImporto4Dec As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dteDataOperaz As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataOperazione As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnInserisci As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents btnCancAgente As System.Windows.Forms.Button
    Friend WithEvents txtAgente As System.Windows.Forms.TextBox
    Friend WithEvents btnAgente As System.Windows.Forms.Button
    Friend WithEvents txtIDAgente As System.Windows.Forms.TextBox
    Friend WithEvents lblAgente As System.Windows.Forms.Label
End Class
