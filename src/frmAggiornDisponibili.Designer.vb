<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiornDisponibili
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAggiornDisponibili))
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.lnkVisAggiornamenti = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAnnullaDownload = New System.Windows.Forms.Button()
        Me.btnEseguiDOwnload = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMsg.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.White
        Me.lblMsg.Location = New System.Drawing.Point(1, 4)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(552, 36)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.Text = "Info aggiornamenti"
        '
        'lnkVisAggiornamenti
        '
        Me.lnkVisAggiornamenti.AutoSize = True
        Me.lnkVisAggiornamenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkVisAggiornamenti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVisAggiornamenti.LinkColor = System.Drawing.Color.White
        Me.lnkVisAggiornamenti.Location = New System.Drawing.Point(3, 19)
        Me.lnkVisAggiornamenti.Name = "lnkVisAggiornamenti"
        Me.lnkVisAggiornamenti.Size = New System.Drawing.Size(227, 17)
        Me.lnkVisAggiornamenti.TabIndex = 1
        Me.lnkVisAggiornamenti.TabStop = True
        Me.lnkVisAggiornamenti.Text = "Elenco completo degli aggiornamenti"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnAnnullaDownload)
        Me.Panel2.Controls.Add(Me.btnEseguiDOwnload)
        Me.Panel2.Controls.Add(Me.lnkVisAggiornamenti)
        Me.Panel2.Location = New System.Drawing.Point(1, 465)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(552, 54)
        Me.Panel2.TabIndex = 730
        '
        'btnAnnullaDownload
        '
        Me.btnAnnullaDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnullaDownload.BackColor = System.Drawing.Color.White
        Me.btnAnnullaDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnullaDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnullaDownload.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnullaDownload.Image = My.Resources.Resources.win10_exit_32px
        Me.btnAnnullaDownload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnullaDownload.Location = New System.Drawing.Point(392, 8)
        Me.btnAnnullaDownload.Name = "btnAnnullaDownload"
        Me.btnAnnullaDownload.Size = New System.Drawing.Size(150, 40)
        Me.btnAnnullaDownload.TabIndex = 729
        Me.btnAnnullaDownload.Text = "Non aggiornare"
        Me.btnAnnullaDownload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnullaDownload.UseVisualStyleBackColor = False
        '
        'btnEseguiDOwnload
        '
        Me.btnEseguiDOwnload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEseguiDOwnload.BackColor = System.Drawing.Color.White
        Me.btnEseguiDOwnload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEseguiDOwnload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEseguiDOwnload.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEseguiDOwnload.Image = My.Resources.Resources.w10_downloads_32px
        Me.btnEseguiDOwnload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEseguiDOwnload.Location = New System.Drawing.Point(242, 8)
        Me.btnEseguiDOwnload.Name = "btnEseguiDOwnload"
        Me.btnEseguiDOwnload.Size = New System.Drawing.Size(150, 40)
        Me.btnEseguiDOwnload.TabIndex = 728
        Me.btnEseguiDOwnload.Text = "Scarica " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aggiornamento"
        Me.btnEseguiDOwnload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEseguiDOwnload.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(5, 43)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(546, 416)
        Me.WebBrowser1.TabIndex = 731
        '
        'frmAggiornDisponibili
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(555, 522)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblMsg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAggiornDisponibili"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiornamenti disponibili"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMsg As Label
    Friend WithEvents lnkVisAggiornamenti As LinkLabel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnAnnullaDownload As Button
    Friend WithEvents btnEseguiDOwnload As Button
    Friend WithEvents WebBrowser1 As WebBrowser
End Class
