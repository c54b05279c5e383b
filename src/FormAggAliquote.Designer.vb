<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAggAliquote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAggAliquote))
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cmbAliqPredefinita = New System.Windows.Forms.ComboBox()
        Me.cmbAliqPrecedente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIDAliq1 = New System.Windows.Forms.TextBox()
        Me.txtIDAliq2 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(11, 79)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 13)
        Me.Label69.TabIndex = 571
        Me.Label69.Text = "con:"
        '
        'cmbAliqPredefinita
        '
        Me.cmbAliqPredefinita.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbAliqPredefinita.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAliqPredefinita.BackColor = System.Drawing.Color.Lavender
        Me.cmbAliqPredefinita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAliqPredefinita.DisplayMember = "Descrizione"
        Me.cmbAliqPredefinita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAliqPredefinita.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbAliqPredefinita.FormattingEnabled = True
        Me.cmbAliqPredefinita.Location = New System.Drawing.Point(11, 96)
        Me.cmbAliqPredefinita.Name = "cmbAliqPredefinita"
        Me.cmbAliqPredefinita.Size = New System.Drawing.Size(289, 21)
        Me.cmbAliqPredefinita.TabIndex = 568
        Me.cmbAliqPredefinita.ValueMember = "IDCodiceIva"
        '
        'cmbAliqPrecedente
        '
        Me.cmbAliqPrecedente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbAliqPrecedente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAliqPrecedente.BackColor = System.Drawing.Color.Lavender
        Me.cmbAliqPrecedente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAliqPrecedente.DisplayMember = "Descrizione"
        Me.cmbAliqPrecedente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAliqPrecedente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbAliqPrecedente.FormattingEnabled = True
        Me.cmbAliqPrecedente.Location = New System.Drawing.Point(11, 35)
        Me.cmbAliqPrecedente.Name = "cmbAliqPrecedente"
        Me.cmbAliqPrecedente.Size = New System.Drawing.Size(289, 21)
        Me.cmbAliqPrecedente.TabIndex = 574
        Me.cmbAliqPrecedente.ValueMember = "IDCodiceIva"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 577
        Me.Label1.Text = "Sostituisci le Aliquote:"
        '
        'txtIDAliq1
        '
        Me.txtIDAliq1.Location = New System.Drawing.Point(238, 10)
        Me.txtIDAliq1.Name = "txtIDAliq1"
        Me.txtIDAliq1.Size = New System.Drawing.Size(62, 20)
        Me.txtIDAliq1.TabIndex = 578
        Me.txtIDAliq1.Visible = False
        '
        'txtIDAliq2
        '
        Me.txtIDAliq2.Location = New System.Drawing.Point(238, 75)
        Me.txtIDAliq2.Name = "txtIDAliq2"
        Me.txtIDAliq2.Size = New System.Drawing.Size(62, 20)
        Me.txtIDAliq2.TabIndex = 579
        Me.txtIDAliq2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAnnulla)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Location = New System.Drawing.Point(3, 131)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(341, 49)
        Me.Panel1.TabIndex = 580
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
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(306, 91)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 725
        Me.btnDescIVA.TabStop = False
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'FormAggAliquote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(346, 181)
        Me.Controls.Add(Me.btnDescIVA)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtIDAliq2)
        Me.Controls.Add(Me.txtIDAliq1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAliqPrecedente)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.cmbAliqPredefinita)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAggAliquote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna Aliquote in Articoli"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label69 As Label
    Friend WithEvents cmbAliqPredefinita As ComboBox
    Friend WithEvents cmbAliqPrecedente As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtIDAliq1 As TextBox
    Friend WithEvents txtIDAliq2 As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnOK As Button
    Friend WithEvents btnDescIVA As Button
End Class
