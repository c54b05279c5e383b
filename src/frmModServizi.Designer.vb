<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModServizi
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModServizi))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkSaldato = New System.Windows.Forms.CheckBox()
        Me.lblCompenso = New System.Windows.Forms.Label()
        Me.txtCompenso = New System.Windows.Forms.TextBox()
        Me.LinkDelFornitore = New System.Windows.Forms.LinkLabel()
        Me.txtFornitoreServizio = New System.Windows.Forms.TextBox()
        Me.txtIDFornitoreServizio = New System.Windows.Forms.TextBox()
        Me.lblFornitore = New System.Windows.Forms.Label()
        Me.btnSelFornitorePrCarico = New System.Windows.Forms.Button()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.cmbUM = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnViewUM = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtImportoIvato = New System.Windows.Forms.TextBox()
        Me.txtPrzAcq4Dec = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTipologia = New System.Windows.Forms.TextBox()
        Me.btnTipoConto = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmbTipoConto = New System.Windows.Forms.ComboBox()
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkSaldato)
        Me.Panel2.Controls.Add(Me.lblCompenso)
        Me.Panel2.Controls.Add(Me.txtCompenso)
        Me.Panel2.Controls.Add(Me.LinkDelFornitore)
        Me.Panel2.Controls.Add(Me.txtFornitoreServizio)
        Me.Panel2.Controls.Add(Me.txtIDFornitoreServizio)
        Me.Panel2.Controls.Add(Me.lblFornitore)
        Me.Panel2.Controls.Add(Me.btnSelFornitorePrCarico)
        Me.Panel2.Controls.Add(Me.btnDescIVA)
        Me.Panel2.Controls.Add(Me.cmbUM)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.btnViewUM)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtImportoIvato)
        Me.Panel2.Controls.Add(Me.txtPrzAcq4Dec)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtTipologia)
        Me.Panel2.Controls.Add(Me.btnTipoConto)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.cmbTipoConto)
        Me.Panel2.Controls.Add(Me.cmbCodiceIVA)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtDescrizione)
        Me.Panel2.Controls.Add(Me.txtImporto)
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(386, 436)
        Me.Panel2.TabIndex = 2
        '
        'chkSaldato
        '
        Me.chkSaldato.AutoSize = True
        Me.chkSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaldato.Location = New System.Drawing.Point(179, 410)
        Me.chkSaldato.Name = "chkSaldato"
        Me.chkSaldato.Size = New System.Drawing.Size(65, 17)
        Me.chkSaldato.TabIndex = 567
        Me.chkSaldato.Text = "Saldato"
        Me.chkSaldato.UseVisualStyleBackColor = True
        '
        'lblCompenso
        '
        Me.lblCompenso.AutoSize = True
        Me.lblCompenso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompenso.Location = New System.Drawing.Point(9, 391)
        Me.lblCompenso.Name = "lblCompenso"
        Me.lblCompenso.Size = New System.Drawing.Size(109, 13)
        Me.lblCompenso.TabIndex = 566
        Me.lblCompenso.Text = "Compenso (iva incl.)"
        '
        'txtCompenso
        '
        Me.txtCompenso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompenso.Location = New System.Drawing.Point(9, 407)
        Me.txtCompenso.Name = "txtCompenso"
        Me.txtCompenso.Size = New System.Drawing.Size(97, 22)
        Me.txtCompenso.TabIndex = 565
        Me.txtCompenso.Text = "0,00"
        Me.txtCompenso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LinkDelFornitore
        '
        Me.LinkDelFornitore.AutoSize = True
        Me.LinkDelFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkDelFornitore.Location = New System.Drawing.Point(287, 338)
        Me.LinkDelFornitore.Name = "LinkDelFornitore"
        Me.LinkDelFornitore.Size = New System.Drawing.Size(50, 13)
        Me.LinkDelFornitore.TabIndex = 564
        Me.LinkDelFornitore.TabStop = True
        Me.LinkDelFornitore.Text = "Cancella"
        '
        'txtFornitoreServizio
        '
        Me.txtFornitoreServizio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornitoreServizio.Location = New System.Drawing.Point(9, 354)
        Me.txtFornitoreServizio.MaxLength = 50
        Me.txtFornitoreServizio.Name = "txtFornitoreServizio"
        Me.txtFornitoreServizio.ReadOnly = True
        Me.txtFornitoreServizio.Size = New System.Drawing.Size(327, 22)
        Me.txtFornitoreServizio.TabIndex = 563
        '
        'txtIDFornitoreServizio
        '
        Me.txtIDFornitoreServizio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDFornitoreServizio.Location = New System.Drawing.Point(207, 328)
        Me.txtIDFornitoreServizio.Name = "txtIDFornitoreServizio"
        Me.txtIDFornitoreServizio.Size = New System.Drawing.Size(53, 22)
        Me.txtIDFornitoreServizio.TabIndex = 562
        Me.txtIDFornitoreServizio.TabStop = False
        Me.txtIDFornitoreServizio.Visible = False
        '
        'lblFornitore
        '
        Me.lblFornitore.AutoSize = True
        Me.lblFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornitore.Location = New System.Drawing.Point(9, 336)
        Me.lblFornitore.Name = "lblFornitore"
        Me.lblFornitore.Size = New System.Drawing.Size(160, 13)
        Me.lblFornitore.TabIndex = 559
        Me.lblFornitore.Text = "Fornitore Servizio (facoltativo)"
        '
        'btnSelFornitorePrCarico
        '
        Me.btnSelFornitorePrCarico.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelFornitorePrCarico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelFornitorePrCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelFornitorePrCarico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelFornitorePrCarico.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelFornitorePrCarico.Location = New System.Drawing.Point(345, 350)
        Me.btnSelFornitorePrCarico.Name = "btnSelFornitorePrCarico"
        Me.btnSelFornitorePrCarico.Size = New System.Drawing.Size(30, 30)
        Me.btnSelFornitorePrCarico.TabIndex = 561
        Me.btnSelFornitorePrCarico.TabStop = False
        Me.btnSelFornitorePrCarico.UseVisualStyleBackColor = False
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(345, 151)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 558
        Me.btnDescIVA.TabStop = False
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'cmbUM
        '
        Me.cmbUM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.FormattingEnabled = True
        Me.cmbUM.Location = New System.Drawing.Point(9, 156)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(63, 21)
        Me.cmbUM.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 556
        Me.Label8.Text = "U.M."
        '
        'btnViewUM
        '
        Me.btnViewUM.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewUM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewUM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewUM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewUM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewUM.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewUM.Location = New System.Drawing.Point(74, 151)
        Me.btnViewUM.Name = "btnViewUM"
        Me.btnViewUM.Size = New System.Drawing.Size(30, 30)
        Me.btnViewUM.TabIndex = 557
        Me.btnViewUM.TabStop = False
        Me.btnViewUM.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(124, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 548
        Me.Label4.Text = "Tariffa (iva incl.)"
        '
        'txtImportoIvato
        '
        Me.txtImportoIvato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoIvato.Location = New System.Drawing.Point(123, 224)
        Me.txtImportoIvato.Name = "txtImportoIvato"
        Me.txtImportoIvato.Size = New System.Drawing.Size(97, 22)
        Me.txtImportoIvato.TabIndex = 4
        Me.txtImportoIvato.Text = "0,00"
        Me.txtImportoIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrzAcq4Dec
        '
        Me.txtPrzAcq4Dec.AcceptsReturn = True
        Me.txtPrzAcq4Dec.AcceptsTab = True
        Me.txtPrzAcq4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzAcq4Dec.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzAcq4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzAcq4Dec.Location = New System.Drawing.Point(226, 224)
        Me.txtPrzAcq4Dec.Name = "txtPrzAcq4Dec"
        Me.txtPrzAcq4Dec.Size = New System.Drawing.Size(49, 22)
        Me.txtPrzAcq4Dec.TabIndex = 546
        Me.txtPrzAcq4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzAcq4Dec.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(285, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 545
        Me.Label5.Text = "Tipologia"
        '
        'txtTipologia
        '
        Me.txtTipologia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipologia.Location = New System.Drawing.Point(277, 282)
        Me.txtTipologia.Name = "txtTipologia"
        Me.txtTipologia.ReadOnly = True
        Me.txtTipologia.Size = New System.Drawing.Size(62, 22)
        Me.txtTipologia.TabIndex = 6
        Me.txtTipologia.TabStop = False
        '
        'btnTipoConto
        '
        Me.btnTipoConto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTipoConto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTipoConto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTipoConto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTipoConto.Image = My.Resources.Resources.w10_search_25px
        Me.btnTipoConto.Location = New System.Drawing.Point(345, 278)
        Me.btnTipoConto.Name = "btnTipoConto"
        Me.btnTipoConto.Size = New System.Drawing.Size(30, 30)
        Me.btnTipoConto.TabIndex = 542
        Me.btnTipoConto.TabStop = False
        Me.btnTipoConto.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(9, 268)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(132, 13)
        Me.Label51.TabIndex = 543
        Me.Label51.Text = "Contabilità - Tipo Conto"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbTipoConto
        '
        Me.cmbTipoConto.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoConto.DisplayMember = "Descrizione"
        Me.cmbTipoConto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoConto.FormattingEnabled = True
        Me.cmbTipoConto.Location = New System.Drawing.Point(9, 283)
        Me.cmbTipoConto.Name = "cmbTipoConto"
        Me.cmbTipoConto.Size = New System.Drawing.Size(262, 21)
        Me.cmbTipoConto.TabIndex = 5
        Me.cmbTipoConto.ValueMember = "CodiceRegistro"
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(123, 156)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(216, 21)
        Me.cmbCodiceIVA.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Descrizione"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(127, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "Aliquota %"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Tariffa (iva escl.)"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(9, 22)
        Me.txtDescrizione.MaxLength = 4000
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(365, 104)
        Me.txtDescrizione.TabIndex = 0
        '
        'txtImporto
        '
        Me.txtImporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporto.Location = New System.Drawing.Point(9, 224)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(97, 22)
        Me.txtImporto.TabIndex = 3
        Me.txtImporto.Text = "0,00"
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnAnnulla)
        Me.Panel4.Controls.Add(Me.btnUpdate)
        Me.Panel4.Location = New System.Drawing.Point(4, 445)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(386, 44)
        Me.Panel4.TabIndex = 726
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
        Me.btnAnnulla.Location = New System.Drawing.Point(283, 3)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 36)
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Image = My.Resources.Resources.w10_save_32px
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(183, 3)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 36)
        Me.btnUpdate.TabIndex = 4
        Me.btnUpdate.Text = "Salva"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'frmModServizi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(395, 494)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModServizi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna Servizi"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents chkSaldato As CheckBox
    Friend WithEvents lblCompenso As Label
    Friend WithEvents txtCompenso As TextBox
    Friend WithEvents LinkDelFornitore As LinkLabel
    Friend WithEvents txtFornitoreServizio As TextBox
    Friend WithEvents txtIDFornitoreServizio As TextBox
    Friend WithEvents lblFornitore As Label
    Friend WithEvents btnSelFornitorePrCarico As Button
    Friend WithEvents btnDescIVA As Button
    Friend WithEvents cmbUM As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents btnViewUM As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents txtImportoIvato As TextBox
    Friend WithEvents txtPrzAcq4Dec As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtTipologia As TextBox
    Friend WithEvents btnTipoConto As Button
    Friend WithEvents Label51 As Label
    Friend WithEvents cmbTipoConto As ComboBox
    Friend WithEvents cmbCodiceIVA As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents txtImporto As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnUpdate As Button
End Class
