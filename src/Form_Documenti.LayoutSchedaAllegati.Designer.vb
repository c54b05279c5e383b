Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.Label36.Location = New System.Drawing.Point(305, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 507
        Me.Label36.Text = "Causale del trasporto"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(305, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 508
        Me.Label27.Text = "Aspetto dei beni"
        '
        'dteInizioTrasporto
        '
        Me.dteInizioTrasporto.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteInizioTrasporto.Location = New System.Drawing.Point(580, 43)
        Me.dteInizioTrasporto.Name = "dteInizioTrasporto"
        Me.dteInizioTrasporto.Size = New System.Drawing.Size(150, 20)
        Me.dteInizioTrasporto.TabIndex = 509
        '
        'cmbAspetto
        '
        Me.cmbAspetto.Location = New System.Drawing.Point(304, 84)
        Me.cmbAspetto.Name = "cmbAspetto"
        Me.cmbAspetto.Size = New System.Drawing.Size(213, 21)
        Me.cmbAspetto.TabIndex = 510
        '
        'cmbPorto
        '
        Me.cmbPorto.Location = New System.Drawing.Point(18, 84)
        Me.cmbPorto.Name = "cmbPorto"
        Me.cmbPorto.Size = New System.Drawing.Size(211, 21)
        Me.cmbPorto.TabIndex = 511
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(580, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 512
        Me.Label30.Text = "Data inizio trasporto"
        '
        'btnPorto
        '
        Me.btnPorto.UseVisualStyleBackColor = True
        Me.btnPorto.Location = New System.Drawing.Point(232, 79)
        Me.btnPorto.Name = "btnPorto"
        Me.btnPorto.Size = New System.Drawing.Size(30, 30)
        Me.btnPorto.TabIndex = 513
        Me.btnPorto.Text = "..."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(580, 67)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 514
        Me.Label32.Text = "Peso"
        '
        'txtPeso
        '
        Me.txtPeso.Location = New System.Drawing.Point(580, 84)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(140, 20)
        Me.txtPeso.TabIndex = 515
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(880, 27)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 516
        Me.Label31.Text = "N. Colli"
        '
        'txtNumColli
        '
        Me.txtNumColli.Location = New System.Drawing.Point(880, 43)
        Me.txtNumColli.Name = "txtNumColli"
        Me.txtNumColli.Size = New System.Drawing.Size(80, 20)
        Me.txtNumColli.TabIndex = 517
        '
        'TabPageAllegati
        '
        Me.TabPageAllegati.Controls.Add(Me.GroupBox3)
        Me.TabPageAllegati.Controls.Add(Me.Panel2)
        Me.TabPageAllegati.UseVisualStyleBackColor = True
        Me.TabPageAllegati.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAllegati.Name = "TabPageAllegati"
        Me.TabPageAllegati.Size = New System.Drawing.Size(1098, 491)
        Me.TabPageAllegati.TabIndex = 1
        Me.TabPageAllegati.Text = "Allegati"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnInsAllegato)
        Me.Panel2.Controls.Add(Me.btnDelAllegato)
        Me.Panel2.Controls.Add(Me.btnApriAllegato)
        Me.Panel2.Controls.Add(Me.btnVIsPercorso)
        Me.Panel2.Controls.Add(Me.btnAcquisisci)
        Me.Panel2.Controls.Add(Me.lnk_ApriCartellaPredef)
        Me.Panel2.Controls.Add(Me.lnk_visPathPredefinito)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1098, 40)
        Me.Panel2.TabIndex = 2
        '
        'btnInsAllegato
        '
        Me.btnInsAllegato.UseVisualStyleBackColor = True
        Me.btnInsAllegato.Location = New System.Drawing.Point(6, 8)
        Me.btnInsAllegato.Name = "btnInsAllegato"
        Me.btnInsAllegato.Size = New System.Drawing.Size(90, 25)
        Me.btnInsAllegato.TabIndex = 3
        Me.btnInsAllegato.Text = "Inserisci"
        '
        'btnDelAllegato
        '
        Me.btnDelAllegato.UseVisualStyleBackColor = True
        Me.btnDelAllegato.Location = New System.Drawing.Point(102, 8)
        Me.btnDelAllegato.Name = "btnDelAllegato"
        Me.btnDelAllegato.Size = New System.Drawing.Size(90, 25)
        Me.btnDelAllegato.TabIndex = 4
        Me.btnDelAllegato.Text = "Elimina"
        '
        'btnApriAllegato
        '
        Me.btnApriAllegato.UseVisualStyleBackColor = True
        Me.btnApriAllegato.Location = New System.Drawing.Point(198, 8)
        Me.btnApriAllegato.Name = "btnApriAllegato"
        Me.btnApriAllegato.Size = New System.Drawing.Size(90, 25)
        Me.btnApriAllegato.TabIndex = 5
        Me.btnApriAllegato.Text = "Apri"
        '
        'btnVIsPercorso
        '
        Me.btnVIsPercorso.UseVisualStyleBackColor = True
        Me.btnVIsPercorso.Location = New System.Drawing.Point(294, 8)
        Me.btnVIsPercorso.Name = "btnVIsPercorso"
        Me.btnVIsPercorso.Size = New System.Drawing.Size(90, 25)
        Me.btnVIsPercorso.TabIndex = 6
        Me.btnVIsPercorso.Text = "Percorso"
        '
        'btnAcquisisci
        '
        Me.btnAcquisisci.UseVisualStyleBackColor = True
        Me.btnAcquisisci.Location = New System.Drawing.Point(390, 8)
        Me.btnAcquisisci.Name = "btnAcquisisci"
        Me.btnAcquisisci.Size = New System.Drawing.Size(90, 25)
        Me.btnAcquisisci.TabIndex = 7
        Me.btnAcquisisci.Text = "Acquisisci"
        '
        'lnk_ApriCartellaPredef
        '
        Me.lnk_ApriCartellaPredef.AutoSize = True
        Me.lnk_ApriCartellaPredef.Location = New System.Drawing.Point(500, 13)
        Me.lnk_ApriCartellaPredef.Name = "lnk_ApriCartellaPredef"
        Me.lnk_ApriCartellaPredef.TabIndex = 8
        Me.lnk_ApriCartellaPredef.Text = "Apri cartella predefinita"
        '
        'lnk_visPathPredefinito
        '
        Me.lnk_visPathPredefinito.AutoSize = True
        Me.lnk_visPathPredefinito.Location = New System.Drawing.Point(680, 13)
        Me.lnk_visPathPredefinito.Name = "lnk_visPathPredefinito"
        Me.lnk_visPathPredefinito.TabIndex = 9
        Me.lnk_visPathPredefinito.Text = "Percorso predefinito"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SplitContainer2)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Location = New System.Drawing.Point(0, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1098, 451)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.Text = "File allegati"
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 16)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgFileAllegati)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1092, 432)
        Me.SplitContainer2.SplitterDistance = 600
        Me.SplitContainer2.TabIndex = 11
        '
        'dgFileAllegati
        '
        Me.dgFileAllegati.AllowUserToAddRows = False
        Me.dgFileAllegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileAllegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDallegato, Me.col_Percorso, Me.col_NomeFile, Me.col_NomeTabella, Me.col_IDTabella, Me.col_ExpInFattPA})
        Me.dgFileAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFileAllegati.Location = New System.Drawing.Point(0, 0)
        Me.dgFileAllegati.Name = "dgFileAllegati"
        Me.dgFileAllegati.Size = New System.Drawing.Size(600, 432)
        Me.dgFileAllegati.TabIndex = 12
        '
        'col_IDallegato
        '
        Me.col_IDallegato.HeaderText = "ID"
        Me.col_IDallegato.Name = "col_IDallegato"
        Me.col_IDallegato.Visible = False
        '
        'col_Percorso
        '
        Me.col_Percorso.HeaderText = "Percorso"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.Visible = False
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "Nome File"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'col_NomeTabella
        '
        Me.col_NomeTabella.HeaderText = "NomeTabella"
        Me.col_NomeTabella.Name = "col_NomeTabella"
        Me.col_NomeTabella.Visible = False
        '
        'col_IDTabella
        '
        Me.col_IDTabella.HeaderText = "IDTabella"
        Me.col_IDTabella.Name = "col_IDTabella"
        Me.col_IDTabella.Visible = False
        '
        'col_ExpInFattPA
        '
        Me.col_ExpInFattPA.HeaderText = "Esporta in Fatt. PA"
        Me.col_ExpInFattPA.Name = "col_ExpInFattPA"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(488, 432)
        Me.PictureBox1.TabStop = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(488, 432)
        Me.WebBrowser1.TabIndex = 13
    End Sub

End Class
