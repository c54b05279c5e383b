<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGeneraPrzListino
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGeneraPrzListino))
        Me.lblNomeListino = New System.Windows.Forms.Label()
        Me.panPrzPartenza = New System.Windows.Forms.Panel()
        Me.txtPrzBase4Dec = New System.Windows.Forms.TextBox()
        Me.opzPrzBase = New System.Windows.Forms.CheckBox()
        Me.opzAggAutomPrezzo = New System.Windows.Forms.CheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbPrzBase = New System.Windows.Forms.ComboBox()
        Me.txtPrzBaseIvato = New System.Windows.Forms.TextBox()
        Me.lblCosto = New System.Windows.Forms.Label()
        Me.txtPrzBaseIvaEsclusa = New System.Windows.Forms.TextBox()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPercRicarico = New System.Windows.Forms.TextBox()
        Me.txtRicaricoFisso = New System.Windows.Forms.TextBox()
        Me.txtSconto = New System.Windows.Forms.TextBox()
        Me.panPrzListino = New System.Windows.Forms.Panel()
        Me.txtPrzListino4dec = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPrzListinoIvaEscl = New System.Windows.Forms.TextBox()
        Me.txtPrzListinoIvaIncl = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtIDListino = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtNumRiga = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSconto3 = New System.Windows.Forms.TextBox()
        Me.txtSconto2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.panPrzPartenza.SuspendLayout()
        Me.panPrzListino.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNomeListino
        '
        Me.lblNomeListino.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeListino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNomeListino.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNomeListino.Location = New System.Drawing.Point(27, 13)
        Me.lblNomeListino.Name = "lblNomeListino"
        Me.lblNomeListino.Size = New System.Drawing.Size(321, 19)
        Me.lblNomeListino.TabIndex = 510
        Me.lblNomeListino.Text = "Nome Listino"
        Me.lblNomeListino.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panPrzPartenza
        '
        Me.panPrzPartenza.BackColor = System.Drawing.SystemColors.Control
        Me.panPrzPartenza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPrzPartenza.Controls.Add(Me.txtPrzBase4Dec)
        Me.panPrzPartenza.Controls.Add(Me.opzPrzBase)
        Me.panPrzPartenza.Controls.Add(Me.opzAggAutomPrezzo)
        Me.panPrzPartenza.Controls.Add(Me.Label46)
        Me.panPrzPartenza.Controls.Add(Me.cmbPrzBase)
        Me.panPrzPartenza.Controls.Add(Me.txtPrzBaseIvato)
        Me.panPrzPartenza.Controls.Add(Me.lblCosto)
        Me.panPrzPartenza.Controls.Add(Me.txtPrzBaseIvaEsclusa)
        Me.panPrzPartenza.Location = New System.Drawing.Point(2, 55)
        Me.panPrzPartenza.Name = "panPrzPartenza"
        Me.panPrzPartenza.Size = New System.Drawing.Size(376, 116)
        Me.panPrzPartenza.TabIndex = 0
        '
        'txtPrzBase4Dec
        '
        Me.txtPrzBase4Dec.AcceptsReturn = True
        Me.txtPrzBase4Dec.AcceptsTab = True
        Me.txtPrzBase4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzBase4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzBase4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzBase4Dec.Location = New System.Drawing.Point(297, 34)
        Me.txtPrzBase4Dec.Name = "txtPrzBase4Dec"
        Me.txtPrzBase4Dec.Size = New System.Drawing.Size(56, 22)
        Me.txtPrzBase4Dec.TabIndex = 524
        Me.txtPrzBase4Dec.TabStop = False
        Me.txtPrzBase4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzBase4Dec.Visible = False
        '
        'opzPrzBase
        '
        Me.opzPrzBase.AutoSize = True
        Me.opzPrzBase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPrzBase.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzPrzBase.Location = New System.Drawing.Point(7, 9)
        Me.opzPrzBase.Name = "opzPrzBase"
        Me.opzPrzBase.Size = New System.Drawing.Size(119, 17)
        Me.opzPrzBase.TabIndex = 0
        Me.opzPrzBase.Text = "Prezzo di Partenza"
        Me.opzPrzBase.UseVisualStyleBackColor = True
        '
        'opzAggAutomPrezzo
        '
        Me.opzAggAutomPrezzo.AutoSize = True
        Me.opzAggAutomPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAggAutomPrezzo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzAggAutomPrezzo.Location = New System.Drawing.Point(7, 34)
        Me.opzAggAutomPrezzo.Name = "opzAggAutomPrezzo"
        Me.opzAggAutomPrezzo.Size = New System.Drawing.Size(289, 17)
        Me.opzAggAutomPrezzo.TabIndex = 2
        Me.opzAggAutomPrezzo.Text = "Aggiorna Autom.  ad ogni modifica del prezzo Base"
        Me.opzAggAutomPrezzo.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(195, 63)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(75, 13)
        Me.Label46.TabIndex = 518
        Me.Label46.Text = "Iva Compresa"
        '
        'cmbPrzBase
        '
        Me.cmbPrzBase.BackColor = System.Drawing.Color.Lavender
        Me.cmbPrzBase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbPrzBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrzBase.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbPrzBase.FormattingEnabled = True
        Me.cmbPrzBase.Items.AddRange(New Object() {"Prezzo Fornitore"})
        Me.cmbPrzBase.Location = New System.Drawing.Point(133, 7)
        Me.cmbPrzBase.Name = "cmbPrzBase"
        Me.cmbPrzBase.Size = New System.Drawing.Size(212, 21)
        Me.cmbPrzBase.TabIndex = 1
        '
        'txtPrzBaseIvato
        '
        Me.txtPrzBaseIvato.AcceptsReturn = True
        Me.txtPrzBaseIvato.AcceptsTab = True
        Me.txtPrzBaseIvato.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrzBaseIvato.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzBaseIvato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzBaseIvato.Location = New System.Drawing.Point(195, 78)
        Me.txtPrzBaseIvato.Name = "txtPrzBaseIvato"
        Me.txtPrzBaseIvato.Size = New System.Drawing.Size(115, 25)
        Me.txtPrzBaseIvato.TabIndex = 4
        Me.txtPrzBaseIvato.Text = "0,00"
        Me.txtPrzBaseIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCosto
        '
        Me.lblCosto.AutoSize = True
        Me.lblCosto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCosto.Location = New System.Drawing.Point(64, 63)
        Me.lblCosto.Name = "lblCosto"
        Me.lblCosto.Size = New System.Drawing.Size(61, 13)
        Me.lblCosto.TabIndex = 517
        Me.lblCosto.Text = "Iva Esclusa"
        '
        'txtPrzBaseIvaEsclusa
        '
        Me.txtPrzBaseIvaEsclusa.AcceptsReturn = True
        Me.txtPrzBaseIvaEsclusa.AcceptsTab = True
        Me.txtPrzBaseIvaEsclusa.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrzBaseIvaEsclusa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzBaseIvaEsclusa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzBaseIvaEsclusa.Location = New System.Drawing.Point(64, 78)
        Me.txtPrzBaseIvaEsclusa.Name = "txtPrzBaseIvaEsclusa"
        Me.txtPrzBaseIvaEsclusa.Size = New System.Drawing.Size(115, 25)
        Me.txtPrzBaseIvaEsclusa.TabIndex = 3
        Me.txtPrzBaseIvaEsclusa.Text = "0,00"
        Me.txtPrzBaseIvaEsclusa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(69, 21)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(212, 21)
        Me.cmbCodiceIVA.TabIndex = 525
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(66, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 526
        Me.Label11.Text = "Aliquota %"
        '
        'txtPercRicarico
        '
        Me.txtPercRicarico.AcceptsTab = True
        Me.txtPercRicarico.BackColor = System.Drawing.SystemColors.Window
        Me.txtPercRicarico.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercRicarico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPercRicarico.Location = New System.Drawing.Point(179, 29)
        Me.txtPercRicarico.Name = "txtPercRicarico"
        Me.txtPercRicarico.Size = New System.Drawing.Size(115, 22)
        Me.txtPercRicarico.TabIndex = 1
        Me.txtPercRicarico.Text = "0,00"
        Me.txtPercRicarico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRicaricoFisso
        '
        Me.txtRicaricoFisso.AcceptsReturn = True
        Me.txtRicaricoFisso.AcceptsTab = True
        Me.txtRicaricoFisso.BackColor = System.Drawing.SystemColors.Window
        Me.txtRicaricoFisso.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtRicaricoFisso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRicaricoFisso.Location = New System.Drawing.Point(179, 51)
        Me.txtRicaricoFisso.Name = "txtRicaricoFisso"
        Me.txtRicaricoFisso.Size = New System.Drawing.Size(115, 22)
        Me.txtRicaricoFisso.TabIndex = 1
        Me.txtRicaricoFisso.Text = "0,00"
        Me.txtRicaricoFisso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSconto
        '
        Me.txtSconto.AcceptsReturn = True
        Me.txtSconto.AcceptsTab = True
        Me.txtSconto.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto.Location = New System.Drawing.Point(179, 7)
        Me.txtSconto.Name = "txtSconto"
        Me.txtSconto.Size = New System.Drawing.Size(115, 22)
        Me.txtSconto.TabIndex = 1
        Me.txtSconto.Text = "0"
        Me.txtSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'panPrzListino
        '
        Me.panPrzListino.BackColor = System.Drawing.SystemColors.Control
        Me.panPrzListino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPrzListino.Controls.Add(Me.txtPrzListino4dec)
        Me.panPrzListino.Controls.Add(Me.Label7)
        Me.panPrzListino.Controls.Add(Me.Label8)
        Me.panPrzListino.Controls.Add(Me.txtPrzListinoIvaEscl)
        Me.panPrzListino.Controls.Add(Me.txtPrzListinoIvaIncl)
        Me.panPrzListino.Controls.Add(Me.Label9)
        Me.panPrzListino.Location = New System.Drawing.Point(2, 322)
        Me.panPrzListino.Name = "panPrzListino"
        Me.panPrzListino.Size = New System.Drawing.Size(376, 103)
        Me.panPrzListino.TabIndex = 4
        '
        'txtPrzListino4dec
        '
        Me.txtPrzListino4dec.AcceptsReturn = True
        Me.txtPrzListino4dec.AcceptsTab = True
        Me.txtPrzListino4dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzListino4dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtPrzListino4dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzListino4dec.Location = New System.Drawing.Point(339, 20)
        Me.txtPrzListino4dec.Name = "txtPrzListino4dec"
        Me.txtPrzListino4dec.Size = New System.Drawing.Size(33, 22)
        Me.txtPrzListino4dec.TabIndex = 523
        Me.txtPrzListino4dec.TabStop = False
        Me.txtPrzListino4dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzListino4dec.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(64, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 519
        Me.Label7.Text = "Iva Esclusa"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(195, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 520
        Me.Label8.Text = "Iva Compresa"
        '
        'txtPrzListinoIvaEscl
        '
        Me.txtPrzListinoIvaEscl.AcceptsReturn = True
        Me.txtPrzListinoIvaEscl.AcceptsTab = True
        Me.txtPrzListinoIvaEscl.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzListinoIvaEscl.Enabled = False
        Me.txtPrzListinoIvaEscl.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzListinoIvaEscl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzListinoIvaEscl.Location = New System.Drawing.Point(64, 63)
        Me.txtPrzListinoIvaEscl.Name = "txtPrzListinoIvaEscl"
        Me.txtPrzListinoIvaEscl.ReadOnly = True
        Me.txtPrzListinoIvaEscl.Size = New System.Drawing.Size(115, 22)
        Me.txtPrzListinoIvaEscl.TabIndex = 1
        Me.txtPrzListinoIvaEscl.Text = "0,00"
        Me.txtPrzListinoIvaEscl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrzListinoIvaIncl
        '
        Me.txtPrzListinoIvaIncl.AcceptsReturn = True
        Me.txtPrzListinoIvaIncl.AcceptsTab = True
        Me.txtPrzListinoIvaIncl.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzListinoIvaIncl.Enabled = False
        Me.txtPrzListinoIvaIncl.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPrzListinoIvaIncl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzListinoIvaIncl.Location = New System.Drawing.Point(195, 63)
        Me.txtPrzListinoIvaIncl.Name = "txtPrzListinoIvaIncl"
        Me.txtPrzListinoIvaIncl.ReadOnly = True
        Me.txtPrzListinoIvaIncl.Size = New System.Drawing.Size(115, 22)
        Me.txtPrzListinoIvaIncl.TabIndex = 2
        Me.txtPrzListinoIvaIncl.Text = "0,00"
        Me.txtPrzListinoIvaIncl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(134, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 20)
        Me.Label9.TabIndex = 323
        Me.Label9.Text = "Prezzo Listino: "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(137, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 568
        Me.Label10.Text = "IDListino"
        Me.Label10.Visible = False
        '
        'txtIDListino
        '
        Me.txtIDListino.Location = New System.Drawing.Point(145, 24)
        Me.txtIDListino.Name = "txtIDListino"
        Me.txtIDListino.Size = New System.Drawing.Size(30, 20)
        Me.txtIDListino.TabIndex = 567
        Me.txtIDListino.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(181, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 570
        Me.Label12.Text = "NumRiga"
        Me.Label12.Visible = False
        '
        'txtNumRiga
        '
        Me.txtNumRiga.Location = New System.Drawing.Point(181, 24)
        Me.txtNumRiga.Name = "txtNumRiga"
        Me.txtNumRiga.Size = New System.Drawing.Size(52, 20)
        Me.txtNumRiga.TabIndex = 569
        Me.txtNumRiga.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lblNomeListino)
        Me.Panel6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel6.Location = New System.Drawing.Point(2, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(376, 47)
        Me.Panel6.TabIndex = 572
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel9.Controls.Add(Me.btnAnnulla)
        Me.Panel9.Controls.Add(Me.btnOK)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Controls.Add(Me.txtNumRiga)
        Me.Panel9.Controls.Add(Me.txtIDListino)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Location = New System.Drawing.Point(2, 430)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(376, 49)
        Me.Panel9.TabIndex = 583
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
        Me.btnAnnulla.Image = Global.GalsaNor.My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(263, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 583
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = Global.GalsaNor.My.Resources.Resources.w10_checkmark_32px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(110, 40)
        Me.btnOK.TabIndex = 503
        Me.btnOK.Text = "Conferma"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.txtPercRicarico)
        Me.Panel5.Controls.Add(Me.txtRicaricoFisso)
        Me.Panel5.Controls.Add(Me.txtSconto)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.txtSconto3)
        Me.Panel5.Controls.Add(Me.txtSconto2)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(2, 176)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(376, 83)
        Me.Panel5.TabIndex = 584
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(35, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(133, 14)
        Me.Label13.TabIndex = 323
        Me.Label13.Text = "Aggiungi importo fisso: "
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(35, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 14)
        Me.Label14.TabIndex = 323
        Me.Label14.Text = "Aggiungi ricarico del %:"
        '
        'txtSconto3
        '
        Me.txtSconto3.AcceptsReturn = True
        Me.txtSconto3.AcceptsTab = True
        Me.txtSconto3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto3.Location = New System.Drawing.Point(352, 53)
        Me.txtSconto3.Name = "txtSconto3"
        Me.txtSconto3.Size = New System.Drawing.Size(20, 22)
        Me.txtSconto3.TabIndex = 8
        Me.txtSconto3.Text = "0"
        Me.txtSconto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSconto3.Visible = False
        '
        'txtSconto2
        '
        Me.txtSconto2.AcceptsReturn = True
        Me.txtSconto2.AcceptsTab = True
        Me.txtSconto2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSconto2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSconto2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSconto2.Location = New System.Drawing.Point(332, 53)
        Me.txtSconto2.Name = "txtSconto2"
        Me.txtSconto2.Size = New System.Drawing.Size(20, 22)
        Me.txtSconto2.TabIndex = 7
        Me.txtSconto2.Text = "0"
        Me.txtSconto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSconto2.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label15.Location = New System.Drawing.Point(66, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 13)
        Me.Label15.TabIndex = 323
        Me.Label15.Text = "Applica Sconto %: "
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel2.Location = New System.Drawing.Point(2, 264)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(376, 53)
        Me.Panel2.TabIndex = 585
        '
        'FrmGeneraPrzListino
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(380, 481)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.panPrzListino)
        Me.Controls.Add(Me.panPrzPartenza)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGeneraPrzListino"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generazione Prezzo"
        Me.panPrzPartenza.ResumeLayout(False)
        Me.panPrzPartenza.PerformLayout()
        Me.panPrzListino.ResumeLayout(False)
        Me.panPrzListino.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNomeListino As Label
    Friend WithEvents panPrzPartenza As Panel
    Friend WithEvents cmbPrzBase As ComboBox
    Friend WithEvents Label46 As Label
    Friend WithEvents txtPrzBaseIvato As TextBox
    Friend WithEvents lblCosto As Label
    Friend WithEvents txtPrzBaseIvaEsclusa As TextBox
    Friend WithEvents txtPercRicarico As TextBox
    Friend WithEvents txtRicaricoFisso As TextBox
    Friend WithEvents txtSconto As TextBox
    Friend WithEvents opzAggAutomPrezzo As CheckBox
    Friend WithEvents panPrzListino As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtPrzListinoIvaEscl As TextBox
    Friend WithEvents txtPrzListinoIvaIncl As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtIDListino As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtNumRiga As TextBox
    Friend WithEvents opzPrzBase As CheckBox
    Friend WithEvents txtPrzBase4Dec As TextBox
    Friend WithEvents txtPrzListino4dec As TextBox
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnOK As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtSconto3 As TextBox
    Friend WithEvents txtSconto2 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Panel2 As Panel
End Class
