<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDiagnosticaConfig
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Me.txtOutput = New System.Windows.Forms.TextBox()
    Me.btnApriCartella = New System.Windows.Forms.Button()
    Me.btnChiudi = New System.Windows.Forms.Button()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'txtOutput
    '
    Me.txtOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtOutput.Location = New System.Drawing.Point(5, 12)
    Me.txtOutput.Multiline = True
    Me.txtOutput.Name = "txtOutput"
    Me.txtOutput.ReadOnly = True
    Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtOutput.Size = New System.Drawing.Size(575, 297)
    Me.txtOutput.TabIndex = 0
    '
    'btnApriCartella
    '
    Me.btnApriCartella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnApriCartella.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnApriCartella.Location = New System.Drawing.Point(315, 4)
    Me.btnApriCartella.Name = "btnApriCartella"
    Me.btnApriCartella.Size = New System.Drawing.Size(120, 30)
    Me.btnApriCartella.TabIndex = 1
    Me.btnApriCartella.Text = "Apri cartella"
    Me.btnApriCartella.UseVisualStyleBackColor = True
    '
    'btnChiudi
    '
    Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnChiudi.Location = New System.Drawing.Point(441, 4)
    Me.btnChiudi.Name = "btnChiudi"
    Me.btnChiudi.Size = New System.Drawing.Size(120, 30)
    Me.btnChiudi.TabIndex = 2
    Me.btnChiudi.Text = "Chiudi"
    Me.btnChiudi.UseVisualStyleBackColor = True
    '
    'Panel2
    '
    Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel2.Controls.Add(Me.btnChiudi)
    Me.Panel2.Controls.Add(Me.btnApriCartella)
    Me.Panel2.Location = New System.Drawing.Point(4, 315)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(575, 40)
    Me.Panel2.TabIndex = 542
    '
    'frmDiagnosticaConfig
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(584, 361)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.txtOutput)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmDiagnosticaConfig"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Diagnostica file user.config"
    Me.Panel2.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub

    Friend WithEvents txtOutput As TextBox
    Friend WithEvents btnApriCartella As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents Panel2 As Panel
End Class
