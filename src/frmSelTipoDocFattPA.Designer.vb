<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSelTipoDocFattPA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelTipoDocFattPA))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpSeleziona = New System.Windows.Forms.GroupBox()
        Me.opzNotaDIDebito = New System.Windows.Forms.RadioButton()
        Me.opzNotaCredito = New System.Windows.Forms.RadioButton()
        Me.opzFattAcc = New System.Windows.Forms.RadioButton()
        Me.opzFatturaImm = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.grpSeleziona.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seleziona il tipo di documento"
        '
        'grpSeleziona
        '
        Me.grpSeleziona.Controls.Add(Me.opzNotaDIDebito)
        Me.grpSeleziona.Controls.Add(Me.opzNotaCredito)
        Me.grpSeleziona.Controls.Add(Me.opzFattAcc)
        Me.grpSeleziona.Controls.Add(Me.opzFatturaImm)
        Me.grpSeleziona.Location = New System.Drawing.Point(13, 33)
        Me.grpSeleziona.Name = "grpSeleziona"
        Me.grpSeleziona.Size = New System.Drawing.Size(260, 142)
        Me.grpSeleziona.TabIndex = 1
        Me.grpSeleziona.TabStop = False
        '
        'opzNotaDIDebito
        '
        Me.opzNotaDIDebito.AutoSize = True
        Me.opzNotaDIDebito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNotaDIDebito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzNotaDIDebito.Location = New System.Drawing.Point(6, 115)
        Me.opzNotaDIDebito.Name = "opzNotaDIDebito"
        Me.opzNotaDIDebito.Size = New System.Drawing.Size(113, 21)
        Me.opzNotaDIDebito.TabIndex = 3
        Me.opzNotaDIDebito.Text = "Nota di Debito"
        Me.opzNotaDIDebito.UseVisualStyleBackColor = True
        '
        'opzNotaCredito
        '
        Me.opzNotaCredito.AutoSize = True
        Me.opzNotaCredito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNotaCredito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzNotaCredito.Location = New System.Drawing.Point(6, 82)
        Me.opzNotaCredito.Name = "opzNotaCredito"
        Me.opzNotaCredito.Size = New System.Drawing.Size(117, 21)
        Me.opzNotaCredito.TabIndex = 2
        Me.opzNotaCredito.Text = "Nota di Credito"
        Me.opzNotaCredito.UseVisualStyleBackColor = True
        '
        'opzFattAcc
        '
        Me.opzFattAcc.AutoSize = True
        Me.opzFattAcc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFattAcc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzFattAcc.Location = New System.Drawing.Point(6, 49)
        Me.opzFattAcc.Name = "opzFattAcc"
        Me.opzFattAcc.Size = New System.Drawing.Size(173, 21)
        Me.opzFattAcc.TabIndex = 1
        Me.opzFattAcc.Text = "Fattura Accompagnatoria"
        Me.opzFattAcc.UseVisualStyleBackColor = True
        '
        'opzFatturaImm
        '
        Me.opzFatturaImm.AutoSize = True
        Me.opzFatturaImm.Checked = True
        Me.opzFatturaImm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzFatturaImm.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzFatturaImm.Location = New System.Drawing.Point(6, 16)
        Me.opzFatturaImm.Name = "opzFatturaImm"
        Me.opzFatturaImm.Size = New System.Drawing.Size(131, 21)
        Me.opzFatturaImm.TabIndex = 0
        Me.opzFatturaImm.TabStop = True
        Me.opzFatturaImm.Text = "Fattura Immediata"
        Me.opzFatturaImm.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnConferma)
        Me.Panel1.Location = New System.Drawing.Point(3, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(279, 49)
        Me.Panel1.TabIndex = 581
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
        Me.btnAnnulla.Location = New System.Drawing.Point(163, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 537
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnConferma
        '
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(4, 4)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 503
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'frmSelTipoDocFattPA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(287, 240)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.grpSeleziona)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelTipoDocFattPA"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grpSeleziona.ResumeLayout(False)
        Me.grpSeleziona.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents grpSeleziona As GroupBox
    Friend WithEvents opzNotaCredito As RadioButton
    Friend WithEvents opzFattAcc As RadioButton
    Friend WithEvents opzFatturaImm As RadioButton
    Friend WithEvents opzNotaDIDebito As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnConferma As Button
End Class
