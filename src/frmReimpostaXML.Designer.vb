<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReimpostaXML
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReimpostaXML))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnConfermaInviato = New System.Windows.Forms.Button()
        Me.opzInviatoNO = New System.Windows.Forms.RadioButton()
        Me.opzInviatoSI = New System.Windows.Forms.RadioButton()
        Me.opzCreatoNO = New System.Windows.Forms.RadioButton()
        Me.btnConfermaCreato = New System.Windows.Forms.Button()
        Me.opzCreatoSI = New System.Windows.Forms.RadioButton()
        Me.btnConfermaConsegnato = New System.Windows.Forms.Button()
        Me.opzConsegnatoNo = New System.Windows.Forms.RadioButton()
        Me.opzConsegnatoSI = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnConfermaStampato = New System.Windows.Forms.Button()
        Me.opzStampatoNo = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.opzStampatoSI = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(27, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(350, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Reimposta lo stato creato / inviato dei file XML"
        '
        'btnConfermaInviato
        '
        Me.btnConfermaInviato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaInviato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaInviato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaInviato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaInviato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaInviato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaInviato.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaInviato.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConfermaInviato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaInviato.Location = New System.Drawing.Point(278, 17)
        Me.btnConfermaInviato.Name = "btnConfermaInviato"
        Me.btnConfermaInviato.Size = New System.Drawing.Size(90, 30)
        Me.btnConfermaInviato.TabIndex = 749
        Me.btnConfermaInviato.Text = "Conferma"
        Me.btnConfermaInviato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaInviato.UseVisualStyleBackColor = False
        '
        'opzInviatoNO
        '
        Me.opzInviatoNO.AutoSize = True
        Me.opzInviatoNO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInviatoNO.Location = New System.Drawing.Point(193, 22)
        Me.opzInviatoNO.Name = "opzInviatoNO"
        Me.opzInviatoNO.Size = New System.Drawing.Size(46, 21)
        Me.opzInviatoNO.TabIndex = 1
        Me.opzInviatoNO.TabStop = True
        Me.opzInviatoNO.Text = "NO"
        Me.opzInviatoNO.UseVisualStyleBackColor = True
        '
        'opzInviatoSI
        '
        Me.opzInviatoSI.AutoSize = True
        Me.opzInviatoSI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInviatoSI.Location = New System.Drawing.Point(124, 22)
        Me.opzInviatoSI.Name = "opzInviatoSI"
        Me.opzInviatoSI.Size = New System.Drawing.Size(35, 21)
        Me.opzInviatoSI.TabIndex = 0
        Me.opzInviatoSI.TabStop = True
        Me.opzInviatoSI.Text = "SI"
        Me.opzInviatoSI.UseVisualStyleBackColor = True
        '
        'opzCreatoNO
        '
        Me.opzCreatoNO.AutoSize = True
        Me.opzCreatoNO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCreatoNO.Location = New System.Drawing.Point(192, 22)
        Me.opzCreatoNO.Name = "opzCreatoNO"
        Me.opzCreatoNO.Size = New System.Drawing.Size(46, 21)
        Me.opzCreatoNO.TabIndex = 1
        Me.opzCreatoNO.TabStop = True
        Me.opzCreatoNO.Text = "NO"
        Me.opzCreatoNO.UseVisualStyleBackColor = True
        '
        'btnConfermaCreato
        '
        Me.btnConfermaCreato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaCreato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaCreato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaCreato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaCreato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaCreato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaCreato.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaCreato.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConfermaCreato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaCreato.Location = New System.Drawing.Point(278, 17)
        Me.btnConfermaCreato.Name = "btnConfermaCreato"
        Me.btnConfermaCreato.Size = New System.Drawing.Size(90, 30)
        Me.btnConfermaCreato.TabIndex = 748
        Me.btnConfermaCreato.Text = "Conferma"
        Me.btnConfermaCreato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaCreato.UseVisualStyleBackColor = False
        '
        'opzCreatoSI
        '
        Me.opzCreatoSI.AutoSize = True
        Me.opzCreatoSI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCreatoSI.Location = New System.Drawing.Point(123, 22)
        Me.opzCreatoSI.Name = "opzCreatoSI"
        Me.opzCreatoSI.Size = New System.Drawing.Size(35, 21)
        Me.opzCreatoSI.TabIndex = 0
        Me.opzCreatoSI.TabStop = True
        Me.opzCreatoSI.Text = "SI"
        Me.opzCreatoSI.UseVisualStyleBackColor = True
        '
        'btnConfermaConsegnato
        '
        Me.btnConfermaConsegnato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaConsegnato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaConsegnato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaConsegnato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaConsegnato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaConsegnato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaConsegnato.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaConsegnato.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConfermaConsegnato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaConsegnato.Location = New System.Drawing.Point(278, 17)
        Me.btnConfermaConsegnato.Name = "btnConfermaConsegnato"
        Me.btnConfermaConsegnato.Size = New System.Drawing.Size(90, 30)
        Me.btnConfermaConsegnato.TabIndex = 749
        Me.btnConfermaConsegnato.Text = "Conferma"
        Me.btnConfermaConsegnato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaConsegnato.UseVisualStyleBackColor = False
        '
        'opzConsegnatoNo
        '
        Me.opzConsegnatoNo.AutoSize = True
        Me.opzConsegnatoNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzConsegnatoNo.Location = New System.Drawing.Point(193, 22)
        Me.opzConsegnatoNo.Name = "opzConsegnatoNo"
        Me.opzConsegnatoNo.Size = New System.Drawing.Size(46, 21)
        Me.opzConsegnatoNo.TabIndex = 1
        Me.opzConsegnatoNo.TabStop = True
        Me.opzConsegnatoNo.Text = "NO"
        Me.opzConsegnatoNo.UseVisualStyleBackColor = True
        '
        'opzConsegnatoSI
        '
        Me.opzConsegnatoSI.AutoSize = True
        Me.opzConsegnatoSI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzConsegnatoSI.Location = New System.Drawing.Point(124, 22)
        Me.opzConsegnatoSI.Name = "opzConsegnatoSI"
        Me.opzConsegnatoSI.Size = New System.Drawing.Size(35, 21)
        Me.opzConsegnatoSI.TabIndex = 0
        Me.opzConsegnatoSI.TabStop = True
        Me.opzConsegnatoSI.Text = "SI"
        Me.opzConsegnatoSI.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.opzCreatoNO)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnConfermaCreato)
        Me.Panel1.Controls.Add(Me.opzCreatoSI)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Panel1.Location = New System.Drawing.Point(10, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(385, 53)
        Me.Panel1.TabIndex = 749
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "File XML Creato"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnConfermaInviato)
        Me.Panel2.Controls.Add(Me.opzInviatoNO)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.opzInviatoSI)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Panel2.Location = New System.Drawing.Point(10, 99)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(385, 53)
        Me.Panel2.TabIndex = 749
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "File XML Inviato"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnConfermaConsegnato)
        Me.Panel3.Controls.Add(Me.opzConsegnatoNo)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.opzConsegnatoSI)
        Me.Panel3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Panel3.Location = New System.Drawing.Point(10, 158)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(385, 53)
        Me.Panel3.TabIndex = 749
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "File XML Consegnato"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnConfermaStampato)
        Me.Panel5.Controls.Add(Me.opzStampatoNo)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.opzStampatoSI)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Panel5.Location = New System.Drawing.Point(10, 241)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(385, 53)
        Me.Panel5.TabIndex = 755
        '
        'btnConfermaStampato
        '
        Me.btnConfermaStampato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaStampato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaStampato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaStampato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaStampato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaStampato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaStampato.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaStampato.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConfermaStampato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaStampato.Location = New System.Drawing.Point(278, 17)
        Me.btnConfermaStampato.Name = "btnConfermaStampato"
        Me.btnConfermaStampato.Size = New System.Drawing.Size(90, 30)
        Me.btnConfermaStampato.TabIndex = 749
        Me.btnConfermaStampato.Text = "Conferma"
        Me.btnConfermaStampato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaStampato.UseVisualStyleBackColor = False
        '
        'opzStampatoNo
        '
        Me.opzStampatoNo.AutoSize = True
        Me.opzStampatoNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampatoNo.Location = New System.Drawing.Point(193, 22)
        Me.opzStampatoNo.Name = "opzStampatoNo"
        Me.opzStampatoNo.Size = New System.Drawing.Size(46, 21)
        Me.opzStampatoNo.TabIndex = 1
        Me.opzStampatoNo.TabStop = True
        Me.opzStampatoNo.Text = "NO"
        Me.opzStampatoNo.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Documento Stampato"
        '
        'opzStampatoSI
        '
        Me.opzStampatoSI.AutoSize = True
        Me.opzStampatoSI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampatoSI.Location = New System.Drawing.Point(124, 22)
        Me.opzStampatoSI.Name = "opzStampatoSI"
        Me.opzStampatoSI.Size = New System.Drawing.Size(35, 21)
        Me.opzStampatoSI.TabIndex = 0
        Me.opzStampatoSI.TabStop = True
        Me.opzStampatoSI.Text = "SI"
        Me.opzStampatoSI.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Panel4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Panel4.Location = New System.Drawing.Point(33, 225)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(339, 3)
        Me.Panel4.TabIndex = 754
        '
        'frmReimpostaXML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(404, 302)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReimpostaXML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiornamento"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents opzInviatoNO As RadioButton
    Friend WithEvents opzInviatoSI As RadioButton
    Friend WithEvents opzCreatoNO As RadioButton
    Friend WithEvents opzCreatoSI As RadioButton
    Friend WithEvents btnConfermaCreato As Button
    Friend WithEvents btnConfermaInviato As Button
    Friend WithEvents btnConfermaConsegnato As Button
    Friend WithEvents opzConsegnatoNo As RadioButton
    Friend WithEvents opzConsegnatoSI As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btnConfermaStampato As Button
    Friend WithEvents opzStampatoNo As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents opzStampatoSI As RadioButton
    Friend WithEvents Panel4 As Panel
End Class
