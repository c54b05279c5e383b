<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsnuovoArchivio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsnuovoArchivio))
        Me.txtPiva = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRagSociale = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNomeArchivio = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblAvanzamento = New System.Windows.Forms.Label()
        Me.lblCompletato = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnCrea = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPiva
        '
        Me.txtPiva.BackColor = System.Drawing.Color.White
        Me.txtPiva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPiva.Location = New System.Drawing.Point(9, 138)
        Me.txtPiva.MaxLength = 50
        Me.txtPiva.Name = "txtPiva"
        Me.txtPiva.Size = New System.Drawing.Size(334, 22)
        Me.txtPiva.TabIndex = 2
        Me.txtPiva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 15)
        Me.Label4.TabIndex = 525
        Me.Label4.Text = "Partita Iva"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRagSociale
        '
        Me.txtRagSociale.BackColor = System.Drawing.Color.White
        Me.txtRagSociale.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSociale.Location = New System.Drawing.Point(9, 83)
        Me.txtRagSociale.MaxLength = 250
        Me.txtRagSociale.Name = "txtRagSociale"
        Me.txtRagSociale.Size = New System.Drawing.Size(334, 22)
        Me.txtRagSociale.TabIndex = 1
        Me.txtRagSociale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 15)
        Me.Label6.TabIndex = 523
        Me.Label6.Text = "Ragione Sociale"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNomeArchivio
        '
        Me.txtNomeArchivio.BackColor = System.Drawing.SystemColors.Info
        Me.txtNomeArchivio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeArchivio.Location = New System.Drawing.Point(9, 28)
        Me.txtNomeArchivio.MaxLength = 50
        Me.txtNomeArchivio.Name = "txtNomeArchivio"
        Me.txtNomeArchivio.Size = New System.Drawing.Size(334, 22)
        Me.txtNomeArchivio.TabIndex = 0
        Me.txtNomeArchivio.TabStop = False
        Me.txtNomeArchivio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 521
        Me.Label1.Text = "Nome Archivio"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(9, 165)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(334, 14)
        Me.ProgressBar1.TabIndex = 801
        Me.ProgressBar1.Visible = False
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.AutoSize = True
        Me.lblAvanzamento.Location = New System.Drawing.Point(6, 182)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(117, 13)
        Me.lblAvanzamento.TabIndex = 803
        Me.lblAvanzamento.Text = "Stato aggiornamento"
        Me.lblAvanzamento.Visible = False
        '
        'lblCompletato
        '
        Me.lblCompletato.AutoSize = True
        Me.lblCompletato.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompletato.ForeColor = System.Drawing.Color.Green
        Me.lblCompletato.Location = New System.Drawing.Point(269, 182)
        Me.lblCompletato.Name = "lblCompletato"
        Me.lblCompletato.Size = New System.Drawing.Size(69, 13)
        Me.lblCompletato.TabIndex = 802
        Me.lblCompletato.Text = "Completato!"
        Me.lblCompletato.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnCrea)
        Me.Panel1.Location = New System.Drawing.Point(4, 221)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(345, 38)
        Me.Panel1.TabIndex = 805
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_22px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(257, 3)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(81, 30)
        Me.btnAnnulla.TabIndex = 8
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnCrea
        '
        Me.btnCrea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCrea.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCrea.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCrea.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCrea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCrea.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrea.ForeColor = System.Drawing.Color.Black
        Me.btnCrea.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnCrea.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCrea.Location = New System.Drawing.Point(176, 3)
        Me.btnCrea.Name = "btnCrea"
        Me.btnCrea.Size = New System.Drawing.Size(81, 30)
        Me.btnCrea.TabIndex = 9
        Me.btnCrea.Text = "Inserisci"
        Me.btnCrea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCrea.UseVisualStyleBackColor = False
        '
        'InsnuovoArchivio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(353, 264)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblAvanzamento)
        Me.Controls.Add(Me.lblCompletato)
        Me.Controls.Add(Me.txtPiva)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRagSociale)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNomeArchivio)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsnuovoArchivio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuovo Archivio"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPiva As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRagSociale As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNomeArchivio As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblAvanzamento As System.Windows.Forms.Label
    Friend WithEvents lblCompletato As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnCrea As System.Windows.Forms.Button
End Class
