<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostaAliqIva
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpostaAliqIva))
        Me.cmbCodiceIVA = New System.Windows.Forms.ComboBox
        Me.lnkAnnulla = New System.Windows.Forms.LinkLabel
        Me.lnkAggiorna = New System.Windows.Forms.LinkLabel
        Me.Label69 = New System.Windows.Forms.Label
        Me.btnDescIVA = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmbCodiceIVA
        '
        Me.cmbCodiceIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCodiceIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCodiceIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCodiceIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCodiceIVA.DisplayMember = "Descrizione"
        Me.cmbCodiceIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCodiceIVA.FormattingEnabled = True
        Me.cmbCodiceIVA.Location = New System.Drawing.Point(12, 39)
        Me.cmbCodiceIVA.Name = "cmbCodiceIVA"
        Me.cmbCodiceIVA.Size = New System.Drawing.Size(324, 21)
        Me.cmbCodiceIVA.TabIndex = 568
        Me.cmbCodiceIVA.ValueMember = "IDCodiceIva"
        '
        'lnkAnnulla
        '
        Me.lnkAnnulla.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkAnnulla.AutoSize = True
        Me.lnkAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkAnnulla.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkAnnulla.Location = New System.Drawing.Point(286, 74)
        Me.lnkAnnulla.Name = "lnkAnnulla"
        Me.lnkAnnulla.Size = New System.Drawing.Size(47, 13)
        Me.lnkAnnulla.TabIndex = 688
        Me.lnkAnnulla.TabStop = True
        Me.lnkAnnulla.Text = "Annulla"
        Me.lnkAnnulla.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'lnkAggiorna
        '
        Me.lnkAggiorna.ActiveLinkColor = System.Drawing.Color.Green
        Me.lnkAggiorna.AutoSize = True
        Me.lnkAggiorna.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkAggiorna.LinkColor = System.Drawing.Color.Green
        Me.lnkAggiorna.Location = New System.Drawing.Point(226, 74)
        Me.lnkAggiorna.Name = "lnkAggiorna"
        Me.lnkAggiorna.Size = New System.Drawing.Size(55, 13)
        Me.lnkAggiorna.TabIndex = 687
        Me.lnkAggiorna.TabStop = True
        Me.lnkAggiorna.Text = "Aggiorna"
        Me.lnkAggiorna.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label69.Location = New System.Drawing.Point(12, 19)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(280, 17)
        Me.Label69.TabIndex = 689
        Me.Label69.Text = "Selezionare un Aliquota e fare clic su Aggiorna"
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(342, 33)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 690
        Me.btnDescIVA.UseVisualStyleBackColor = False
        Me.btnDescIVA.Visible = False
        '
        'frmImpostaAliqIva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(378, 108)
        Me.Controls.Add(Me.btnDescIVA)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.lnkAnnulla)
        Me.Controls.Add(Me.lnkAggiorna)
        Me.Controls.Add(Me.cmbCodiceIVA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImpostaAliqIva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imposta Aliquota Iva predefinita"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCodiceIVA As System.Windows.Forms.ComboBox
    Friend WithEvents lnkAnnulla As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAggiorna As System.Windows.Forms.LinkLabel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents btnDescIVA As System.Windows.Forms.Button
End Class
