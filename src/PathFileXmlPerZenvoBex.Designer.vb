<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PathFileXmlPerZenvoBex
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtPercorsoFile = New System.Windows.Forms.TextBox()
        Me.btnSelezionaPath = New System.Windows.Forms.Button()
        Me.lblInfoPathSalvataggio = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.txtPercorsoFile)
        Me.GroupBox4.Controls.Add(Me.btnSelezionaPath)
        Me.GroupBox4.Controls.Add(Me.lblInfoPathSalvataggio)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(502, 102)
        Me.GroupBox4.TabIndex = 757
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Salvataggio file XML ottimizzati per Zenvobex"
        '
        'txtPercorsoFile
        '
        Me.txtPercorsoFile.BackColor = System.Drawing.Color.White
        Me.txtPercorsoFile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercorsoFile.Location = New System.Drawing.Point(6, 45)
        Me.txtPercorsoFile.Multiline = True
        Me.txtPercorsoFile.Name = "txtPercorsoFile"
        Me.txtPercorsoFile.ReadOnly = True
        Me.txtPercorsoFile.Size = New System.Drawing.Size(439, 46)
        Me.txtPercorsoFile.TabIndex = 557
        '
        'btnSelezionaPath
        '
        Me.btnSelezionaPath.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelezionaPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelezionaPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelezionaPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelezionaPath.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelezionaPath.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnSelezionaPath.Location = New System.Drawing.Point(451, 53)
        Me.btnSelezionaPath.Name = "btnSelezionaPath"
        Me.btnSelezionaPath.Size = New System.Drawing.Size(30, 30)
        Me.btnSelezionaPath.TabIndex = 558
        Me.btnSelezionaPath.TabStop = False
        Me.btnSelezionaPath.UseVisualStyleBackColor = False
        '
        'lblInfoPathSalvataggio
        '
        Me.lblInfoPathSalvataggio.AutoSize = True
        Me.lblInfoPathSalvataggio.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoPathSalvataggio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoPathSalvataggio.Location = New System.Drawing.Point(6, 30)
        Me.lblInfoPathSalvataggio.Name = "lblInfoPathSalvataggio"
        Me.lblInfoPathSalvataggio.Size = New System.Drawing.Size(264, 13)
        Me.lblInfoPathSalvataggio.TabIndex = 559
        Me.lblInfoPathSalvataggio.Text = "Imposta il percorso della cartella dove salvare i file"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnConferma)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Location = New System.Drawing.Point(3, 109)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(502, 41)
        Me.Panel2.TabIndex = 759
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = Global.GalsaNor.My.Resources.Resources.w10_save_25px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(336, 5)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(81, 30)
        Me.btnConferma.TabIndex = 7
        Me.btnConferma.Text = "Salva"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = Global.GalsaNor.My.Resources.Resources.w10_exit_22px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(417, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(81, 30)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Esci"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'PathFileXmlPerZenvoBex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 154)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PathFileXmlPerZenvoBex"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni percorso salvataggio file "
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtPercorsoFile As TextBox
    Friend WithEvents btnSelezionaPath As Button
    Friend WithEvents lblInfoPathSalvataggio As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnClose As Button
End Class
