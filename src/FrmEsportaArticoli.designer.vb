<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEsportaArticoli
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEsportaArticoli))
        Me.opzExcel97_2003 = New System.Windows.Forms.RadioButton()
        Me.opzExcel2007 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opzCSV = New System.Windows.Forms.RadioButton()
        Me.DGrid = New System.Windows.Forms.DataGridView()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblNumArtSel = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'opzExcel97_2003
        '
        Me.opzExcel97_2003.AutoSize = True
        Me.opzExcel97_2003.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzExcel97_2003.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzExcel97_2003.Location = New System.Drawing.Point(19, 119)
        Me.opzExcel97_2003.Name = "opzExcel97_2003"
        Me.opzExcel97_2003.Size = New System.Drawing.Size(172, 17)
        Me.opzExcel97_2003.TabIndex = 1
        Me.opzExcel97_2003.TabStop = True
        Me.opzExcel97_2003.Text = "Formato Excel 97-2003 (.xls) *"
        Me.opzExcel97_2003.UseVisualStyleBackColor = True
        Me.opzExcel97_2003.Visible = False
        '
        'opzExcel2007
        '
        Me.opzExcel2007.AutoSize = True
        Me.opzExcel2007.Checked = True
        Me.opzExcel2007.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzExcel2007.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzExcel2007.Location = New System.Drawing.Point(19, 58)
        Me.opzExcel2007.Name = "opzExcel2007"
        Me.opzExcel2007.Size = New System.Drawing.Size(222, 17)
        Me.opzExcel2007.TabIndex = 2
        Me.opzExcel2007.TabStop = True
        Me.opzExcel2007.Text = "Formato Excel 2007 e successivi (.xlsx) *"
        Me.opzExcel2007.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(16, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(295, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "* Selezionare la versione di Excel  presente nel computer"
        '
        'opzCSV
        '
        Me.opzCSV.AutoSize = True
        Me.opzCSV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCSV.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCSV.Location = New System.Drawing.Point(19, 89)
        Me.opzCSV.Name = "opzCSV"
        Me.opzCSV.Size = New System.Drawing.Size(89, 17)
        Me.opzCSV.TabIndex = 4
        Me.opzCSV.TabStop = True
        Me.opzCSV.Text = "Formato .csv"
        Me.opzCSV.UseVisualStyleBackColor = True
        '
        'DGrid
        '
        Me.DGrid.AllowUserToAddRows = False
        Me.DGrid.AllowUserToDeleteRows = False
        Me.DGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrid.Location = New System.Drawing.Point(247, 45)
        Me.DGrid.Name = "DGrid"
        Me.DGrid.ReadOnly = True
        Me.DGrid.Size = New System.Drawing.Size(144, 87)
        Me.DGrid.TabIndex = 5
        Me.DGrid.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 143)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(377, 18)
        Me.ProgressBar1.TabIndex = 21
        Me.ProgressBar1.Visible = False
        '
        'lblNumArtSel
        '
        Me.lblNumArtSel.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArtSel.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumArtSel.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArtSel.Location = New System.Drawing.Point(3, 2)
        Me.lblNumArtSel.Name = "lblNumArtSel"
        Me.lblNumArtSel.Size = New System.Drawing.Size(398, 13)
        Me.lblNumArtSel.TabIndex = 599
        Me.lblNumArtSel.Text = "N° Articoli  selezionati: "
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Location = New System.Drawing.Point(3, 173)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(388, 49)
        Me.Panel1.TabIndex = 600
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
        Me.btnAnnulla.Location = New System.Drawing.Point(273, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 537
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(6, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(110, 40)
        Me.btnOK.TabIndex = 503
        Me.btnOK.Text = "Conferma"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'FrmEsportaArticoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(398, 225)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblNumArtSel)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.DGrid)
        Me.Controls.Add(Me.opzCSV)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.opzExcel2007)
        Me.Controls.Add(Me.opzExcel97_2003)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEsportaArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esportazione Dati"
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents opzExcel97_2003 As RadioButton
    Friend WithEvents opzExcel2007 As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents opzCSV As RadioButton
    Friend WithEvents DGrid As DataGridView
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblNumArtSel As Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnOK As Button
End Class
