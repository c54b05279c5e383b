<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAggCategorie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAggCategorie))
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cmbNuovaCategoria = New System.Windows.Forms.ComboBox()
        Me.cmbCategoriePrecedente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnElencoCategorie = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(10, 78)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 13)
        Me.Label69.TabIndex = 571
        Me.Label69.Text = "con:"
        '
        'cmbNuovaCategoria
        '
        Me.cmbNuovaCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbNuovaCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbNuovaCategoria.BackColor = System.Drawing.Color.Lavender
        Me.cmbNuovaCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbNuovaCategoria.DisplayMember = "Descrizione"
        Me.cmbNuovaCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNuovaCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbNuovaCategoria.FormattingEnabled = True
        Me.cmbNuovaCategoria.Location = New System.Drawing.Point(10, 96)
        Me.cmbNuovaCategoria.Name = "cmbNuovaCategoria"
        Me.cmbNuovaCategoria.Size = New System.Drawing.Size(288, 21)
        Me.cmbNuovaCategoria.TabIndex = 568
        Me.cmbNuovaCategoria.ValueMember = "IDCodiceIva"
        '
        'cmbCategoriePrecedente
        '
        Me.cmbCategoriePrecedente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbCategoriePrecedente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoriePrecedente.BackColor = System.Drawing.Color.Lavender
        Me.cmbCategoriePrecedente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoriePrecedente.DisplayMember = "Descrizione"
        Me.cmbCategoriePrecedente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriePrecedente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoriePrecedente.FormattingEnabled = True
        Me.cmbCategoriePrecedente.Location = New System.Drawing.Point(10, 35)
        Me.cmbCategoriePrecedente.Name = "cmbCategoriePrecedente"
        Me.cmbCategoriePrecedente.Size = New System.Drawing.Size(288, 21)
        Me.cmbCategoriePrecedente.TabIndex = 574
        Me.cmbCategoriePrecedente.ValueMember = "IDCodiceIva"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 13)
        Me.Label1.TabIndex = 577
        Me.Label1.Text = "Sostituisci le Categorie"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Location = New System.Drawing.Point(2, 131)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(341, 49)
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
        Me.btnAnnulla.Location = New System.Drawing.Point(223, 4)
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
        Me.btnOK.Location = New System.Drawing.Point(13, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(110, 40)
        Me.btnOK.TabIndex = 503
        Me.btnOK.Text = "Conferma"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnElencoCategorie
        '
        Me.btnElencoCategorie.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoCategorie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoCategorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoCategorie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoCategorie.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoCategorie.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoCategorie.Location = New System.Drawing.Point(304, 91)
        Me.btnElencoCategorie.Name = "btnElencoCategorie"
        Me.btnElencoCategorie.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoCategorie.TabIndex = 726
        Me.btnElencoCategorie.TabStop = False
        Me.btnElencoCategorie.UseVisualStyleBackColor = False
        '
        'FormAggCategorie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(345, 183)
        Me.Controls.Add(Me.btnElencoCategorie)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbCategoriePrecedente)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.cmbNuovaCategoria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAggCategorie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna Categorie in Articoli"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents cmbNuovaCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCategoriePrecedente As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnElencoCategorie As System.Windows.Forms.Button
End Class
