<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarattereInDg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCarattereInDg))
        Me.cmbElencoFont = New System.Windows.Forms.ComboBox
        Me.cmbDimFont = New System.Windows.Forms.ComboBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.lnk_ValoriPredefiniti = New System.Windows.Forms.LinkLabel
        Me.lnkAnnulla = New System.Windows.Forms.LinkLabel
        Me.lnkAggiorna = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'cmbElencoFont
        '
        Me.cmbElencoFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbElencoFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbElencoFont.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbElencoFont.Location = New System.Drawing.Point(80, 29)
        Me.cmbElencoFont.Name = "cmbElencoFont"
        Me.cmbElencoFont.Size = New System.Drawing.Size(222, 21)
        Me.cmbElencoFont.TabIndex = 790
        '
        'cmbDimFont
        '
        Me.cmbDimFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDimFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDimFont.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbDimFont.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22"})
        Me.cmbDimFont.Location = New System.Drawing.Point(16, 29)
        Me.cmbDimFont.Name = "cmbDimFont"
        Me.cmbDimFont.Size = New System.Drawing.Size(58, 21)
        Me.cmbDimFont.TabIndex = 788
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label139.Location = New System.Drawing.Point(85, 13)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(31, 13)
        Me.Label139.TabIndex = 791
        Me.Label139.Text = "Font"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label140.Location = New System.Drawing.Point(13, 13)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(60, 13)
        Me.Label140.TabIndex = 789
        Me.Label140.Text = "Dim. Font:"
        '
        'lnk_ValoriPredefiniti
        '
        Me.lnk_ValoriPredefiniti.AutoSize = True
        Me.lnk_ValoriPredefiniti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_ValoriPredefiniti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnk_ValoriPredefiniti.ForeColor = System.Drawing.Color.Maroon
        Me.lnk_ValoriPredefiniti.LinkColor = System.Drawing.Color.Maroon
        Me.lnk_ValoriPredefiniti.Location = New System.Drawing.Point(13, 53)
        Me.lnk_ValoriPredefiniti.Name = "lnk_ValoriPredefiniti"
        Me.lnk_ValoriPredefiniti.Size = New System.Drawing.Size(189, 13)
        Me.lnk_ValoriPredefiniti.TabIndex = 798
        Me.lnk_ValoriPredefiniti.TabStop = True
        Me.lnk_ValoriPredefiniti.Text = "Imposta configurazione predefinita"
        '
        'lnkAnnulla
        '
        Me.lnkAnnulla.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkAnnulla.AutoSize = True
        Me.lnkAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lnkAnnulla.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkAnnulla.Location = New System.Drawing.Point(253, 90)
        Me.lnkAnnulla.Name = "lnkAnnulla"
        Me.lnkAnnulla.Size = New System.Drawing.Size(47, 13)
        Me.lnkAnnulla.TabIndex = 800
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
        Me.lnkAggiorna.Location = New System.Drawing.Point(195, 90)
        Me.lnkAggiorna.Name = "lnkAggiorna"
        Me.lnkAggiorna.Size = New System.Drawing.Size(55, 13)
        Me.lnkAggiorna.TabIndex = 799
        Me.lnkAggiorna.TabStop = True
        Me.lnkAggiorna.Text = "Aggiorna"
        Me.lnkAggiorna.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'frmCarattereInDg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(314, 114)
        Me.Controls.Add(Me.lnkAnnulla)
        Me.Controls.Add(Me.lnkAggiorna)
        Me.Controls.Add(Me.lnk_ValoriPredefiniti)
        Me.Controls.Add(Me.cmbElencoFont)
        Me.Controls.Add(Me.cmbDimFont)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.Label140)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCarattereInDg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imposta dimensione e tipo carattere nelle righe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbElencoFont As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDimFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents lnk_ValoriPredefiniti As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAnnulla As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAggiorna As System.Windows.Forms.LinkLabel
End Class
