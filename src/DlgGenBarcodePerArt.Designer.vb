<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgGenBarcodePerArt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgGenBarcodePerArt))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.opzGeneraPerArtSelezionati = New System.Windows.Forms.RadioButton
        Me.opzGeneraPerArtSprovvisti = New System.Windows.Forms.RadioButton
        Me.lblMessaggio = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblNumRecDaElaborare = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnEsegui = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.opzGeneraPerArtSelezionati)
        Me.Panel1.Controls.Add(Me.opzGeneraPerArtSprovvisti)
        Me.Panel1.Controls.Add(Me.lblMessaggio)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(13, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(439, 113)
        Me.Panel1.TabIndex = 644
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(41, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(393, 46)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Genera automaticamente codice a barre per gli articoli selezionati."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opzGeneraPerArtSelezionati
        '
        Me.opzGeneraPerArtSelezionati.AutoSize = True
        Me.opzGeneraPerArtSelezionati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGeneraPerArtSelezionati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzGeneraPerArtSelezionati.Location = New System.Drawing.Point(18, 75)
        Me.opzGeneraPerArtSelezionati.Name = "opzGeneraPerArtSelezionati"
        Me.opzGeneraPerArtSelezionati.Size = New System.Drawing.Size(14, 13)
        Me.opzGeneraPerArtSelezionati.TabIndex = 629
        Me.opzGeneraPerArtSelezionati.UseVisualStyleBackColor = True
        '
        'opzGeneraPerArtSprovvisti
        '
        Me.opzGeneraPerArtSprovvisti.AutoSize = True
        Me.opzGeneraPerArtSprovvisti.Checked = True
        Me.opzGeneraPerArtSprovvisti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGeneraPerArtSprovvisti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzGeneraPerArtSprovvisti.Location = New System.Drawing.Point(18, 22)
        Me.opzGeneraPerArtSprovvisti.Name = "opzGeneraPerArtSprovvisti"
        Me.opzGeneraPerArtSprovvisti.Size = New System.Drawing.Size(14, 13)
        Me.opzGeneraPerArtSprovvisti.TabIndex = 628
        Me.opzGeneraPerArtSprovvisti.TabStop = True
        Me.opzGeneraPerArtSprovvisti.UseVisualStyleBackColor = True
        '
        'lblMessaggio
        '
        Me.lblMessaggio.BackColor = System.Drawing.SystemColors.Info
        Me.lblMessaggio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblMessaggio.Location = New System.Drawing.Point(38, 5)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(396, 46)
        Me.lblMessaggio.TabIndex = 81
        Me.lblMessaggio.Text = "Genera automaticamente codice a barre per gli articoli sprovvisti di codice."
        Me.lblMessaggio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(437, 111)
        Me.ShapeContainer1.TabIndex = 630
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 2
        Me.LineShape1.X2 = 435
        Me.LineShape1.Y1 = 57
        Me.LineShape1.Y2 = 57
        '
        'lblNumRecDaElaborare
        '
        Me.lblNumRecDaElaborare.AutoSize = True
        Me.lblNumRecDaElaborare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumRecDaElaborare.Location = New System.Drawing.Point(14, 132)
        Me.lblNumRecDaElaborare.Name = "lblNumRecDaElaborare"
        Me.lblNumRecDaElaborare.Size = New System.Drawing.Size(138, 13)
        Me.lblNumRecDaElaborare.TabIndex = 648
        Me.lblNumRecDaElaborare.Text = "Num record da elaborare:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 147)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(438, 13)
        Me.ProgressBar1.TabIndex = 649
        Me.ProgressBar1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnAnnulla)
        Me.Panel2.Controls.Add(Me.btnEsegui)
        Me.Panel2.Location = New System.Drawing.Point(1, 175)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(463, 50)
        Me.Panel2.TabIndex = 650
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
        Me.btnAnnulla.Location = New System.Drawing.Point(345, 5)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 537
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnEsegui
        '
        Me.btnEsegui.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsegui.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsegui.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsegui.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsegui.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsegui.ForeColor = System.Drawing.Color.Black
        Me.btnEsegui.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnEsegui.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsegui.Location = New System.Drawing.Point(13, 4)
        Me.btnEsegui.Name = "btnEsegui"
        Me.btnEsegui.Size = New System.Drawing.Size(110, 40)
        Me.btnEsegui.TabIndex = 503
        Me.btnEsegui.Text = "Conferma"
        Me.btnEsegui.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsegui.UseVisualStyleBackColor = False
        '
        'DlgGenBarcodePerArt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(465, 226)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblNumRecDaElaborare)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgGenBarcodePerArt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generazione Automatica Codice a barre"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents opzGeneraPerArtSprovvisti As System.Windows.Forms.RadioButton
    Friend WithEvents lblMessaggio As System.Windows.Forms.Label
    Friend WithEvents opzGeneraPerArtSelezionati As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblNumRecDaElaborare As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnEsegui As System.Windows.Forms.Button
End Class
