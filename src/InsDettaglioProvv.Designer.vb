<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsDettaglioProvv
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsDettaglioProvv))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.txtDescrCategProvv = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtCodCategProvv = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opzCalcSuInteroDocumento = New System.Windows.Forms.RadioButton()
        Me.opzCalcSuRigaDocumento = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPercProvvigDaApplicare = New System.Windows.Forms.TextBox()
        Me.cmbTipoDiCalcolo = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pan_SelTotImporto = New System.Windows.Forms.Panel()
        Me.txtTotImportoDoc = New System.Windows.Forms.TextBox()
        Me.lblTotImporto = New System.Windows.Forms.Label()
        Me.pan_SelScInRIga = New System.Windows.Forms.Panel()
        Me.lblScontoRiga = New System.Windows.Forms.Label()
        Me.txtScontoRiga = New System.Windows.Forms.TextBox()
        Me.pan_SelCategMerce = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbCondizCalcoloProvv = New System.Windows.Forms.ComboBox()
        Me.lblInfoTipoCalcolo = New System.Windows.Forms.Label()
        Me.lblTipoInfoCalcolo = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pan_SelTotImporto.SuspendLayout()
        Me.pan_SelScInRIga.SuspendLayout()
        Me.pan_SelCategMerce.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnInsert)
        Me.Panel1.Location = New System.Drawing.Point(5, 366)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(448, 49)
        Me.Panel1.TabIndex = 0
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
        Me.btnAnnulla.Location = New System.Drawing.Point(330, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 537
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnInsert
        '
        Me.btnInsert.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsert.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.ForeColor = System.Drawing.Color.Black
        Me.btnInsert.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnInsert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsert.Location = New System.Drawing.Point(13, 4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(110, 40)
        Me.btnInsert.TabIndex = 503
        Me.btnInsert.Text = "Conferma"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'txtDescrCategProvv
        '
        Me.txtDescrCategProvv.AcceptsReturn = True
        Me.txtDescrCategProvv.AcceptsTab = True
        Me.txtDescrCategProvv.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDescrCategProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrCategProvv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDescrCategProvv.Location = New System.Drawing.Point(96, 21)
        Me.txtDescrCategProvv.MaxLength = 3276700
        Me.txtDescrCategProvv.Name = "txtDescrCategProvv"
        Me.txtDescrCategProvv.ReadOnly = True
        Me.txtDescrCategProvv.Size = New System.Drawing.Size(341, 22)
        Me.txtDescrCategProvv.TabIndex = 692
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(2, 4)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(95, 13)
        Me.Label57.TabIndex = 693
        Me.Label57.Text = "Codice Categoria"
        '
        'txtCodCategProvv
        '
        Me.txtCodCategProvv.AcceptsReturn = True
        Me.txtCodCategProvv.AcceptsTab = True
        Me.txtCodCategProvv.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCodCategProvv.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCategProvv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodCategProvv.Location = New System.Drawing.Point(5, 21)
        Me.txtCodCategProvv.MaxLength = 3276700
        Me.txtCodCategProvv.Name = "txtCodCategProvv"
        Me.txtCodCategProvv.ReadOnly = True
        Me.txtCodCategProvv.Size = New System.Drawing.Size(85, 22)
        Me.txtCodCategProvv.TabIndex = 691
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(95, 4)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(117, 13)
        Me.Label65.TabIndex = 689
        Me.Label65.Text = "Categoria Provvigioni"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.opzCalcSuInteroDocumento)
        Me.GroupBox2.Controls.Add(Me.opzCalcSuRigaDocumento)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtPercProvvigDaApplicare)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 57)
        Me.GroupBox2.TabIndex = 701
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calcola provvigione su"
        '
        'opzCalcSuInteroDocumento
        '
        Me.opzCalcSuInteroDocumento.AutoSize = True
        Me.opzCalcSuInteroDocumento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCalcSuInteroDocumento.Location = New System.Drawing.Point(131, 27)
        Me.opzCalcSuInteroDocumento.Name = "opzCalcSuInteroDocumento"
        Me.opzCalcSuInteroDocumento.Size = New System.Drawing.Size(119, 17)
        Me.opzCalcSuInteroDocumento.TabIndex = 718
        Me.opzCalcSuInteroDocumento.TabStop = True
        Me.opzCalcSuInteroDocumento.Text = "Intero Documento"
        Me.opzCalcSuInteroDocumento.UseVisualStyleBackColor = True
        '
        'opzCalcSuRigaDocumento
        '
        Me.opzCalcSuRigaDocumento.AutoSize = True
        Me.opzCalcSuRigaDocumento.Checked = True
        Me.opzCalcSuRigaDocumento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCalcSuRigaDocumento.Location = New System.Drawing.Point(10, 27)
        Me.opzCalcSuRigaDocumento.Name = "opzCalcSuRigaDocumento"
        Me.opzCalcSuRigaDocumento.Size = New System.Drawing.Size(111, 17)
        Me.opzCalcSuRigaDocumento.TabIndex = 717
        Me.opzCalcSuRigaDocumento.TabStop = True
        Me.opzCalcSuRigaDocumento.Text = "Riga Documento"
        Me.opzCalcSuRigaDocumento.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(268, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 13)
        Me.Label3.TabIndex = 716
        Me.Label3.Text = "% Provvigione da applicare"
        '
        'txtPercProvvigDaApplicare
        '
        Me.txtPercProvvigDaApplicare.Location = New System.Drawing.Point(271, 26)
        Me.txtPercProvvigDaApplicare.Name = "txtPercProvvigDaApplicare"
        Me.txtPercProvvigDaApplicare.Size = New System.Drawing.Size(132, 22)
        Me.txtPercProvvigDaApplicare.TabIndex = 715
        Me.txtPercProvvigDaApplicare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTipoDiCalcolo
        '
        Me.cmbTipoDiCalcolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoDiCalcolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDiCalcolo.FormattingEnabled = True
        Me.cmbTipoDiCalcolo.Items.AddRange(New Object() {"Percentuale", "Importo Fisso"})
        Me.cmbTipoDiCalcolo.Location = New System.Drawing.Point(6, 41)
        Me.cmbTipoDiCalcolo.Name = "cmbTipoDiCalcolo"
        Me.cmbTipoDiCalcolo.Size = New System.Drawing.Size(115, 21)
        Me.cmbTipoDiCalcolo.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.pan_SelTotImporto)
        Me.GroupBox1.Controls.Add(Me.pan_SelScInRIga)
        Me.GroupBox1.Controls.Add(Me.pan_SelCategMerce)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbCondizCalcoloProvv)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 192)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 170)
        Me.GroupBox1.TabIndex = 705
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Condizione Calcolo Provvigione"
        '
        'pan_SelTotImporto
        '
        Me.pan_SelTotImporto.Controls.Add(Me.txtTotImportoDoc)
        Me.pan_SelTotImporto.Controls.Add(Me.lblTotImporto)
        Me.pan_SelTotImporto.Location = New System.Drawing.Point(12, 70)
        Me.pan_SelTotImporto.Name = "pan_SelTotImporto"
        Me.pan_SelTotImporto.Size = New System.Drawing.Size(135, 42)
        Me.pan_SelTotImporto.TabIndex = 729
        '
        'txtTotImportoDoc
        '
        Me.txtTotImportoDoc.Location = New System.Drawing.Point(10, 19)
        Me.txtTotImportoDoc.Name = "txtTotImportoDoc"
        Me.txtTotImportoDoc.Size = New System.Drawing.Size(114, 22)
        Me.txtTotImportoDoc.TabIndex = 707
        Me.txtTotImportoDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotImporto
        '
        Me.lblTotImporto.AutoSize = True
        Me.lblTotImporto.Location = New System.Drawing.Point(15, 3)
        Me.lblTotImporto.Name = "lblTotImporto"
        Me.lblTotImporto.Size = New System.Drawing.Size(113, 13)
        Me.lblTotImporto.TabIndex = 708
        Me.lblTotImporto.Text = "Se Tot. Importo è >="
        '
        'pan_SelScInRIga
        '
        Me.pan_SelScInRIga.Controls.Add(Me.lblScontoRiga)
        Me.pan_SelScInRIga.Controls.Add(Me.txtScontoRiga)
        Me.pan_SelScInRIga.Location = New System.Drawing.Point(268, 70)
        Me.pan_SelScInRIga.Name = "pan_SelScInRIga"
        Me.pan_SelScInRIga.Size = New System.Drawing.Size(135, 42)
        Me.pan_SelScInRIga.TabIndex = 730
        '
        'lblScontoRiga
        '
        Me.lblScontoRiga.AutoSize = True
        Me.lblScontoRiga.Location = New System.Drawing.Point(9, 3)
        Me.lblScontoRiga.Name = "lblScontoRiga"
        Me.lblScontoRiga.Size = New System.Drawing.Size(124, 13)
        Me.lblScontoRiga.TabIndex = 710
        Me.lblScontoRiga.Text = "Se % Sconto Riga è >="
        '
        'txtScontoRiga
        '
        Me.txtScontoRiga.Location = New System.Drawing.Point(12, 19)
        Me.txtScontoRiga.Name = "txtScontoRiga"
        Me.txtScontoRiga.Size = New System.Drawing.Size(114, 22)
        Me.txtScontoRiga.TabIndex = 709
        Me.txtScontoRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pan_SelCategMerce
        '
        Me.pan_SelCategMerce.Controls.Add(Me.Label1)
        Me.pan_SelCategMerce.Controls.Add(Me.cmbCategoria)
        Me.pan_SelCategMerce.Location = New System.Drawing.Point(15, 121)
        Me.pan_SelCategMerce.Name = "pan_SelCategMerce"
        Me.pan_SelCategMerce.Size = New System.Drawing.Size(388, 40)
        Me.pan_SelCategMerce.TabIndex = 731
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 716
        Me.Label1.Text = "Se Categoria Merce è ="
        '
        'cmbCategoria
        '
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(6, 17)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(373, 21)
        Me.cmbCategoria.TabIndex = 715
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 728
        Me.Label4.Text = "Seleziona Condizioni"
        '
        'cmbCondizCalcoloProvv
        '
        Me.cmbCondizCalcoloProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCondizCalcoloProvv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondizCalcoloProvv.FormattingEnabled = True
        Me.cmbCondizCalcoloProvv.Items.AddRange(New Object() {"Nessuna Condizione", "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a", "Se Sconto Riga Documento è Maggiore / Uguale a", "Se Categoria Merce è uguale a"})
        Me.cmbCondizCalcoloProvv.Location = New System.Drawing.Point(12, 43)
        Me.cmbCondizCalcoloProvv.Name = "cmbCondizCalcoloProvv"
        Me.cmbCondizCalcoloProvv.Size = New System.Drawing.Size(391, 21)
        Me.cmbCondizCalcoloProvv.TabIndex = 0
        '
        'lblInfoTipoCalcolo
        '
        Me.lblInfoTipoCalcolo.BackColor = System.Drawing.SystemColors.Info
        Me.lblInfoTipoCalcolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoTipoCalcolo.ForeColor = System.Drawing.Color.Maroon
        Me.lblInfoTipoCalcolo.Location = New System.Drawing.Point(141, 9)
        Me.lblInfoTipoCalcolo.Name = "lblInfoTipoCalcolo"
        Me.lblInfoTipoCalcolo.Size = New System.Drawing.Size(296, 54)
        Me.lblInfoTipoCalcolo.TabIndex = 729
        Me.lblInfoTipoCalcolo.Text = "Info Tipo Calcolo"
        '
        'lblTipoInfoCalcolo
        '
        Me.lblTipoInfoCalcolo.AutoSize = True
        Me.lblTipoInfoCalcolo.BackColor = System.Drawing.SystemColors.Info
        Me.lblTipoInfoCalcolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoInfoCalcolo.ForeColor = System.Drawing.Color.Maroon
        Me.lblTipoInfoCalcolo.Location = New System.Drawing.Point(141, 9)
        Me.lblTipoInfoCalcolo.Name = "lblTipoInfoCalcolo"
        Me.lblTipoInfoCalcolo.Size = New System.Drawing.Size(69, 13)
        Me.lblTipoInfoCalcolo.TabIndex = 730
        Me.lblTipoInfoCalcolo.Text = "Info Calcolo"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.cmbTipoDiCalcolo)
        Me.GroupBox4.Controls.Add(Me.lblTipoInfoCalcolo)
        Me.GroupBox4.Controls.Add(Me.lblInfoTipoCalcolo)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 57)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(448, 68)
        Me.GroupBox4.TabIndex = 731
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tipo di Calcolo"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.txtDescrCategProvv)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.txtCodCategProvv)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(448, 47)
        Me.GroupBox3.TabIndex = 733
        Me.GroupBox3.TabStop = False
        '
        'InsDettaglioProvv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(459, 419)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsDettaglioProvv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registra Dettaglio Condizione Provvigione"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pan_SelTotImporto.ResumeLayout(False)
        Me.pan_SelTotImporto.PerformLayout()
        Me.pan_SelScInRIga.ResumeLayout(False)
        Me.pan_SelScInRIga.PerformLayout()
        Me.pan_SelCategMerce.ResumeLayout(False)
        Me.pan_SelCategMerce.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtDescrCategProvv As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents txtCodCategProvv As TextBox
    Friend WithEvents Label65 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmbTipoDiCalcolo As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtPercProvvigDaApplicare As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbCondizCalcoloProvv As ComboBox
    Friend WithEvents lblInfoTipoCalcolo As Label
    Friend WithEvents lblTipoInfoCalcolo As Label
    Friend WithEvents opzCalcSuInteroDocumento As RadioButton
    Friend WithEvents opzCalcSuRigaDocumento As RadioButton
    Friend WithEvents pan_SelTotImporto As Panel
    Friend WithEvents txtTotImportoDoc As TextBox
    Friend WithEvents lblTotImporto As Label
    Friend WithEvents pan_SelScInRIga As Panel
    Friend WithEvents lblScontoRiga As Label
    Friend WithEvents txtScontoRiga As TextBox
    Friend WithEvents pan_SelCategMerce As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbCategoria As ComboBox
    Friend WithEvents btnInsert As Button
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
End Class
