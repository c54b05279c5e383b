<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEspDocFatture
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEspDocFatture))
        Me.opzExcel97_2003 = New System.Windows.Forms.RadioButton()
        Me.opzExcel2007 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opzCSV = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblNumArtSel = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'opzExcel97_2003
        '
        Me.opzExcel97_2003.AutoSize = True
        Me.opzExcel97_2003.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzExcel97_2003.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzExcel97_2003.Location = New System.Drawing.Point(19, 67)
        Me.opzExcel97_2003.Name = "opzExcel97_2003"
        Me.opzExcel97_2003.Size = New System.Drawing.Size(172, 17)
        Me.opzExcel97_2003.TabIndex = 1
        Me.opzExcel97_2003.Text = "Formato Excel 97-2003 (.xls) *"
        Me.opzExcel97_2003.UseVisualStyleBackColor = True
        '
        'opzExcel2007
        '
        Me.opzExcel2007.AutoSize = True
        Me.opzExcel2007.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzExcel2007.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzExcel2007.Location = New System.Drawing.Point(19, 40)
        Me.opzExcel2007.Name = "opzExcel2007"
        Me.opzExcel2007.Size = New System.Drawing.Size(161, 17)
        Me.opzExcel2007.TabIndex = 2
        Me.opzExcel2007.Text = "Formato Excel 2007 (.xlsx) *"
        Me.opzExcel2007.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(322, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "* Selezionare la versione di Excel  presente nel computer"
        '
        'opzCSV
        '
        Me.opzCSV.AutoSize = True
        Me.opzCSV.Checked = True
        Me.opzCSV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCSV.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCSV.Location = New System.Drawing.Point(19, 95)
        Me.opzCSV.Name = "opzCSV"
        Me.opzCSV.Size = New System.Drawing.Size(89, 17)
        Me.opzCSV.TabIndex = 4
        Me.opzCSV.TabStop = True
        Me.opzCSV.Text = "Formato .csv"
        Me.opzCSV.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 129)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(372, 10)
        Me.ProgressBar1.TabIndex = 21
        '
        'lblNumArtSel
        '
        Me.lblNumArtSel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumArtSel.AutoSize = True
        Me.lblNumArtSel.BackColor = System.Drawing.Color.Transparent
        Me.lblNumArtSel.ForeColor = System.Drawing.Color.White
        Me.lblNumArtSel.Location = New System.Drawing.Point(23, 14)
        Me.lblNumArtSel.Name = "lblNumArtSel"
        Me.lblNumArtSel.Size = New System.Drawing.Size(83, 13)
        Me.lblNumArtSel.TabIndex = 599
        Me.lblNumArtSel.Text = "N° selezionati :"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.Controls.Add(Me.btnOK)
        Me.Panel5.Controls.Add(Me.lblNumArtSel)
        Me.Panel5.Controls.Add(Me.btnAnnulla)
        Me.Panel5.Location = New System.Drawing.Point(6, 174)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(403, 41)
        Me.Panel5.TabIndex = 1003
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(234, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(81, 30)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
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
        Me.btnAnnulla.Image = My.Resources.Resources.w10_exit_22px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(315, 5)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(81, 30)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Esci"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'FrmEspDocFatture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(414, 220)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.opzCSV)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.opzExcel2007)
        Me.Controls.Add(Me.opzExcel97_2003)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEspDocFatture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esportazione Dati"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents opzExcel97_2003 As RadioButton
    Friend WithEvents opzExcel2007 As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents opzCSV As RadioButton
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblNumArtSel As Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btnOK As Button
    Friend WithEvents btnAnnulla As Button
End Class
