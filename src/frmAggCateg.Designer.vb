<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggCateg
    Inherits System.Windows.Forms.Form

    'Form esesegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAggCateg))
        Me.lblArtSelezionati = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnConfermaCategoria = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.cmbCat = New System.Windows.Forms.ComboBox()
        Me.btnViewCat = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblArtSelezionati
        '
        Me.lblArtSelezionati.BackColor = System.Drawing.Color.Transparent
        Me.lblArtSelezionati.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtSelezionati.Location = New System.Drawing.Point(361, 0)
        Me.lblArtSelezionati.Name = "lblArtSelezionati"
        Me.lblArtSelezionati.Size = New System.Drawing.Size(223, 32)
        Me.lblArtSelezionati.TabIndex = 754
        Me.lblArtSelezionati.Text = "Articoli selezionati:"
        Me.lblArtSelezionati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.btnConfermaCategoria)
        Me.GroupBox1.Controls.Add(Me.btnAnnulla)
        Me.GroupBox1.Controls.Add(Me.cmbCat)
        Me.GroupBox1.Controls.Add(Me.btnViewCat)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(579, 59)
        Me.GroupBox1.TabIndex = 753
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Categoria Articolo"
        '
        'btnConfermaCategoria
        '
        Me.btnConfermaCategoria.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnConfermaCategoria.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaCategoria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaCategoria.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaCategoria.Image = My.Resources.Resources.w10_save_32px
        Me.btnConfermaCategoria.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaCategoria.Location = New System.Drawing.Point(355, 17)
        Me.btnConfermaCategoria.Name = "btnConfermaCategoria"
        Me.btnConfermaCategoria.Size = New System.Drawing.Size(110, 36)
        Me.btnConfermaCategoria.TabIndex = 755
        Me.btnConfermaCategoria.Text = "Aggiorna"
        Me.btnConfermaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaCategoria.UseVisualStyleBackColor = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(465, 17)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 36)
        Me.btnAnnulla.TabIndex = 756
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'cmbCat
        '
        Me.cmbCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(6, 23)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(300, 24)
        Me.cmbCat.TabIndex = 501
        '
        'btnViewCat
        '
        Me.btnViewCat.BackColor = System.Drawing.Color.GhostWhite
        Me.btnViewCat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewCat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewCat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewCat.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewCat.Image = My.Resources.Resources.w10_search_25px
        Me.btnViewCat.Location = New System.Drawing.Point(309, 20)
        Me.btnViewCat.Name = "btnViewCat"
        Me.btnViewCat.Size = New System.Drawing.Size(30, 30)
        Me.btnViewCat.TabIndex = 502
        Me.btnViewCat.TabStop = False
        Me.btnViewCat.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(7, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(301, 21)
        Me.Label1.TabIndex = 752
        Me.Label1.Text = "Reimposta i dati dei prodotti selezionati"
        '
        'frmAggCateg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(590, 104)
        Me.Controls.Add(Me.lblArtSelezionati)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAggCateg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna categoria prodotti selezionati"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblArtSelezionati As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbCat As ComboBox
    Friend WithEvents btnViewCat As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents btnConfermaCategoria As Button
    Friend WithEvents btnAnnulla As Button
End Class
