<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFileAllegati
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFileAllegati))
        Me.txtIDTabella = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgFileAllegati = New System.Windows.Forms.DataGridView()
        Me.col_IDallegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Percorso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ExpInFattPA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.lnk_ApriCartellaPredef = New System.Windows.Forms.LinkLabel()
        Me.lnk_visPathPredefinito = New System.Windows.Forms.LinkLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnInsAllegato = New System.Windows.Forms.Button()
        Me.btnDelAllegato = New System.Windows.Forms.Button()
        Me.btnAcquisisci = New System.Windows.Forms.Button()
        Me.btnApriAllegato = New System.Windows.Forms.Button()
        Me.btnVIsPercorso = New System.Windows.Forms.Button()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIDTabella
        '
        Me.txtIDTabella.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDTabella.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDTabella.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtIDTabella.Location = New System.Drawing.Point(254, 4)
        Me.txtIDTabella.Name = "txtIDTabella"
        Me.txtIDTabella.Size = New System.Drawing.Size(30, 20)
        Me.txtIDTabella.TabIndex = 676
        Me.txtIDTabella.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDTabella.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgFileAllegati)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.GhostWhite
        Me.SplitContainer2.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer2.Size = New System.Drawing.Size(982, 510)
        Me.SplitContainer2.SplitterDistance = 642
        Me.SplitContainer2.TabIndex = 29
        '
        'dgFileAllegati
        '
        Me.dgFileAllegati.AllowUserToAddRows = False
        Me.dgFileAllegati.AllowUserToDeleteRows = False
        Me.dgFileAllegati.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgFileAllegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileAllegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDallegato, Me.col_Percorso, Me.col_NomeFile, Me.col_NomeTabella, Me.col_IDTabella, Me.col_ExpInFattPA})
        Me.dgFileAllegati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgFileAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFileAllegati.Location = New System.Drawing.Point(0, 0)
        Me.dgFileAllegati.Name = "dgFileAllegati"
        Me.dgFileAllegati.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFileAllegati.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgFileAllegati.RowHeadersVisible = False
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgFileAllegati.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgFileAllegati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFileAllegati.Size = New System.Drawing.Size(638, 506)
        Me.dgFileAllegati.TabIndex = 1
        '
        'col_IDallegato
        '
        Me.col_IDallegato.HeaderText = "IDallegato"
        Me.col_IDallegato.Name = "col_IDallegato"
        Me.col_IDallegato.ReadOnly = True
        Me.col_IDallegato.Visible = False
        '
        'col_Percorso
        '
        Me.col_Percorso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Percorso.HeaderText = "Percorso Cartella del File"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.ReadOnly = True
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "Nome File"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.ReadOnly = True
        Me.col_NomeFile.Width = 170
        '
        'col_NomeTabella
        '
        Me.col_NomeTabella.HeaderText = "Tabella"
        Me.col_NomeTabella.Name = "col_NomeTabella"
        Me.col_NomeTabella.ReadOnly = True
        Me.col_NomeTabella.Visible = False
        '
        'col_IDTabella
        '
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_IDTabella.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_IDTabella.HeaderText = "IDTabella"
        Me.col_IDTabella.Name = "col_IDTabella"
        Me.col_IDTabella.ReadOnly = True
        Me.col_IDTabella.Visible = False
        '
        'col_ExpInFattPA
        '
        Me.col_ExpInFattPA.HeaderText = "Esporta In Fattura Elettronica"
        Me.col_ExpInFattPA.MinimumWidth = 70
        Me.col_ExpInFattPA.Name = "col_ExpInFattPA"
        Me.col_ExpInFattPA.ReadOnly = True
        Me.col_ExpInFattPA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ExpInFattPA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_ExpInFattPA.Width = 75
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(332, 506)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(332, 506)
        Me.WebBrowser1.TabIndex = 1
        '
        'lnk_ApriCartellaPredef
        '
        Me.lnk_ApriCartellaPredef.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnk_ApriCartellaPredef.AutoSize = True
        Me.lnk_ApriCartellaPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_ApriCartellaPredef.DisabledLinkColor = System.Drawing.Color.White
        Me.lnk_ApriCartellaPredef.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_ApriCartellaPredef.ForeColor = System.Drawing.Color.White
        Me.lnk_ApriCartellaPredef.LinkColor = System.Drawing.Color.White
        Me.lnk_ApriCartellaPredef.Location = New System.Drawing.Point(6, 1)
        Me.lnk_ApriCartellaPredef.Name = "lnk_ApriCartellaPredef"
        Me.lnk_ApriCartellaPredef.Size = New System.Drawing.Size(80, 17)
        Me.lnk_ApriCartellaPredef.TabIndex = 708
        Me.lnk_ApriCartellaPredef.TabStop = True
        Me.lnk_ApriCartellaPredef.Text = "Apri Cartella"
        '
        'lnk_visPathPredefinito
        '
        Me.lnk_visPathPredefinito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnk_visPathPredefinito.AutoSize = True
        Me.lnk_visPathPredefinito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_visPathPredefinito.DisabledLinkColor = System.Drawing.Color.White
        Me.lnk_visPathPredefinito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_visPathPredefinito.ForeColor = System.Drawing.Color.White
        Me.lnk_visPathPredefinito.LinkColor = System.Drawing.Color.White
        Me.lnk_visPathPredefinito.Location = New System.Drawing.Point(6, 25)
        Me.lnk_visPathPredefinito.Name = "lnk_visPathPredefinito"
        Me.lnk_visPathPredefinito.Size = New System.Drawing.Size(194, 17)
        Me.lnk_visPathPredefinito.TabIndex = 707
        Me.lnk_visPathPredefinito.TabStop = True
        Me.lnk_visPathPredefinito.Text = "Visualizza \ Modifica percorso..."
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnChiudi)
        Me.Panel5.Controls.Add(Me.lnk_visPathPredefinito)
        Me.Panel5.Controls.Add(Me.lnk_ApriCartellaPredef)
        Me.Panel5.Controls.Add(Me.btnInsAllegato)
        Me.Panel5.Controls.Add(Me.btnDelAllegato)
        Me.Panel5.Controls.Add(Me.txtIDTabella)
        Me.Panel5.Controls.Add(Me.btnAcquisisci)
        Me.Panel5.Controls.Add(Me.btnApriAllegato)
        Me.Panel5.Controls.Add(Me.btnVIsPercorso)
        Me.Panel5.Location = New System.Drawing.Point(5, 519)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(975, 47)
        Me.Panel5.TabIndex = 716
        '
        'btnChiudi
        '
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(859, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 36)
        Me.btnChiudi.TabIndex = 714
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btnInsAllegato
        '
        Me.btnInsAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInsAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnInsAllegato.Image = My.Resources.Resources.w10import_32px
        Me.btnInsAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInsAllegato.Location = New System.Drawing.Point(309, 4)
        Me.btnInsAllegato.Name = "btnInsAllegato"
        Me.btnInsAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnInsAllegato.TabIndex = 707
        Me.btnInsAllegato.Text = "Importa"
        Me.btnInsAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsAllegato.UseVisualStyleBackColor = False
        '
        'btnDelAllegato
        '
        Me.btnDelAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnDelAllegato.Image = My.Resources.Resources.w10_cancel_32px
        Me.btnDelAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelAllegato.Location = New System.Drawing.Point(419, 4)
        Me.btnDelAllegato.Name = "btnDelAllegato"
        Me.btnDelAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnDelAllegato.TabIndex = 708
        Me.btnDelAllegato.Text = "Elimina"
        Me.btnDelAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelAllegato.UseVisualStyleBackColor = False
        '
        'btnAcquisisci
        '
        Me.btnAcquisisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAcquisisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAcquisisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAcquisisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAcquisisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAcquisisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcquisisci.ForeColor = System.Drawing.Color.Black
        Me.btnAcquisisci.Image = My.Resources.Resources.w10_scanner_32px
        Me.btnAcquisisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAcquisisci.Location = New System.Drawing.Point(749, 4)
        Me.btnAcquisisci.Name = "btnAcquisisci"
        Me.btnAcquisisci.Size = New System.Drawing.Size(110, 36)
        Me.btnAcquisisci.TabIndex = 713
        Me.btnAcquisisci.Text = "Acquisisci"
        Me.btnAcquisisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAcquisisci.UseVisualStyleBackColor = False
        '
        'btnApriAllegato
        '
        Me.btnApriAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnApriAllegato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriAllegato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriAllegato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriAllegato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriAllegato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriAllegato.ForeColor = System.Drawing.Color.Black
        Me.btnApriAllegato.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnApriAllegato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApriAllegato.Location = New System.Drawing.Point(529, 4)
        Me.btnApriAllegato.Name = "btnApriAllegato"
        Me.btnApriAllegato.Size = New System.Drawing.Size(110, 36)
        Me.btnApriAllegato.TabIndex = 709
        Me.btnApriAllegato.Text = "Visualizza"
        Me.btnApriAllegato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApriAllegato.UseVisualStyleBackColor = False
        '
        'btnVIsPercorso
        '
        Me.btnVIsPercorso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVIsPercorso.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVIsPercorso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVIsPercorso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVIsPercorso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVIsPercorso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVIsPercorso.ForeColor = System.Drawing.Color.Black
        Me.btnVIsPercorso.Image = My.Resources.Resources.w10_opened_folder_32px
        Me.btnVIsPercorso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVIsPercorso.Location = New System.Drawing.Point(639, 4)
        Me.btnVIsPercorso.Name = "btnVIsPercorso"
        Me.btnVIsPercorso.Size = New System.Drawing.Size(110, 36)
        Me.btnVIsPercorso.TabIndex = 710
        Me.btnVIsPercorso.Text = "Cartella File"
        Me.btnVIsPercorso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVIsPercorso.UseVisualStyleBackColor = False
        '
        'FrmFileAllegati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(984, 572)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmFileAllegati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione File Allegati"
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtIDTabella As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgFileAllegati As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents lnk_ApriCartellaPredef As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_visPathPredefinito As System.Windows.Forms.LinkLabel
    Friend WithEvents col_IDallegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Percorso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NomeFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NomeTabella As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDTabella As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ExpInFattPA As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnInsAllegato As System.Windows.Forms.Button
    Friend WithEvents btnDelAllegato As System.Windows.Forms.Button
    Friend WithEvents btnAcquisisci As System.Windows.Forms.Button
    Friend WithEvents btnApriAllegato As System.Windows.Forms.Button
    Friend WithEvents btnVIsPercorso As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
End Class
