<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaglieColori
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaglieColori))
        Me.lblTipoTagliaRiferimento = New System.Windows.Forms.Label()
        Me.txtIDTaglia = New System.Windows.Forms.TextBox()
        Me.lblTotQtaInMag_TC = New System.Windows.Forms.Label()
        Me.lblTotQtaVen_TC = New System.Windows.Forms.Label()
        Me.lblTotQtaAcq_TC = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.dgTaglieEColori = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.dgTaglieEColori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTipoTagliaRiferimento
        '
        Me.lblTipoTagliaRiferimento.AutoSize = True
        Me.lblTipoTagliaRiferimento.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoTagliaRiferimento.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTipoTagliaRiferimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.lblTipoTagliaRiferimento.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblTipoTagliaRiferimento.Location = New System.Drawing.Point(9, 5)
        Me.lblTipoTagliaRiferimento.Name = "lblTipoTagliaRiferimento"
        Me.lblTipoTagliaRiferimento.Size = New System.Drawing.Size(102, 15)
        Me.lblTipoTagliaRiferimento.TabIndex = 4
        Me.lblTipoTagliaRiferimento.Text = "Descrizione Taglia"
        Me.lblTipoTagliaRiferimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIDTaglia
        '
        Me.txtIDTaglia.Location = New System.Drawing.Point(766, 12)
        Me.txtIDTaglia.Name = "txtIDTaglia"
        Me.txtIDTaglia.Size = New System.Drawing.Size(62, 20)
        Me.txtIDTaglia.TabIndex = 5
        Me.txtIDTaglia.Visible = False
        '
        'lblTotQtaInMag_TC
        '
        Me.lblTotQtaInMag_TC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotQtaInMag_TC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotQtaInMag_TC.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotQtaInMag_TC.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotQtaInMag_TC.Location = New System.Drawing.Point(701, 21)
        Me.lblTotQtaInMag_TC.Name = "lblTotQtaInMag_TC"
        Me.lblTotQtaInMag_TC.Size = New System.Drawing.Size(106, 21)
        Me.lblTotQtaInMag_TC.TabIndex = 9
        Me.lblTotQtaInMag_TC.Text = "0"
        Me.lblTotQtaInMag_TC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotQtaVen_TC
        '
        Me.lblTotQtaVen_TC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotQtaVen_TC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotQtaVen_TC.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotQtaVen_TC.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotQtaVen_TC.Location = New System.Drawing.Point(578, 21)
        Me.lblTotQtaVen_TC.Name = "lblTotQtaVen_TC"
        Me.lblTotQtaVen_TC.Size = New System.Drawing.Size(106, 21)
        Me.lblTotQtaVen_TC.TabIndex = 10
        Me.lblTotQtaVen_TC.Text = "0"
        Me.lblTotQtaVen_TC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotQtaAcq_TC
        '
        Me.lblTotQtaAcq_TC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotQtaAcq_TC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotQtaAcq_TC.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotQtaAcq_TC.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotQtaAcq_TC.Location = New System.Drawing.Point(455, 21)
        Me.lblTotQtaAcq_TC.Name = "lblTotQtaAcq_TC"
        Me.lblTotQtaAcq_TC.Size = New System.Drawing.Size(106, 21)
        Me.lblTotQtaAcq_TC.TabIndex = 11
        Me.lblTotQtaAcq_TC.Text = "0"
        Me.lblTotQtaAcq_TC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(456, 5)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(104, 13)
        Me.Label81.TabIndex = 6
        Me.Label81.Text = "Tot. Qtà Acquistata"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(583, 5)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(96, 13)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = " Tot. Qtà Venduta"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(708, 5)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(92, 13)
        Me.Label79.TabIndex = 8
        Me.Label79.Text = " Tot. Qtà in Mag."
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.lblTotQtaInMag_TC)
        Me.Panel1.Controls.Add(Me.cmbMagazzino)
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Controls.Add(Me.lblTotQtaVen_TC)
        Me.Panel1.Controls.Add(Me.Label80)
        Me.Panel1.Controls.Add(Me.lblTotQtaAcq_TC)
        Me.Panel1.Controls.Add(Me.Label81)
        Me.Panel1.Location = New System.Drawing.Point(1, 416)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(839, 50)
        Me.Panel1.TabIndex = 12
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(17, 5)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(197, 13)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "Seleziona il Magazzino di riferimento"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(16, 21)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(344, 21)
        Me.cmbMagazzino.TabIndex = 13
        Me.cmbMagazzino.TabStop = False
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel16.Controls.Add(Me.dgTaglieEColori)
        Me.Panel16.Controls.Add(Me.txtIDTaglia)
        Me.Panel16.Controls.Add(Me.lblTipoTagliaRiferimento)
        Me.Panel16.Location = New System.Drawing.Point(1, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(839, 410)
        Me.Panel16.TabIndex = 13
        '
        'dgTaglieEColori
        '
        Me.dgTaglieEColori.AllowUserToAddRows = False
        Me.dgTaglieEColori.AllowUserToDeleteRows = False
        Me.dgTaglieEColori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTaglieEColori.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgTaglieEColori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgTaglieEColori.GridColor = System.Drawing.SystemColors.ActiveCaption
        Me.dgTaglieEColori.Location = New System.Drawing.Point(9, 38)
        Me.dgTaglieEColori.Name = "dgTaglieEColori"
        Me.dgTaglieEColori.ReadOnly = True
        Me.dgTaglieEColori.Size = New System.Drawing.Size(820, 366)
        Me.dgTaglieEColori.TabIndex = 0
        '
        'frmTaglieColori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(841, 469)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTaglieColori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Taglie - Colori"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.dgTaglieEColori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTipoTagliaRiferimento As Label
    Friend WithEvents txtIDTaglia As TextBox
    Friend WithEvents lblTotQtaInMag_TC As Label
    Friend WithEvents lblTotQtaVen_TC As Label
    Friend WithEvents lblTotQtaAcq_TC As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label61 As Label
    Friend WithEvents cmbMagazzino As ComboBox
    Friend WithEvents Panel16 As Panel
    Friend WithEvents dgTaglieEColori As DataGridView
End Class
