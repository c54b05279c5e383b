<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsCateg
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsCateg))
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnSelCategorie = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtIDBtnCat = New System.Windows.Forms.TextBox()
        Me.lblMsgErrDescrCateg = New System.Windows.Forms.Label()
        Me.txtAggiornaPulsCateg = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnAssegnaTastoCategoria = New System.Windows.Forms.Button()
        Me.Panel11.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.btnSelCategorie)
        Me.Panel11.Controls.Add(Me.Label15)
        Me.Panel11.Controls.Add(Me.txtIDBtnCat)
        Me.Panel11.Controls.Add(Me.lblMsgErrDescrCateg)
        Me.Panel11.Controls.Add(Me.txtAggiornaPulsCateg)
        Me.Panel11.Controls.Add(Me.Label38)
        Me.Panel11.Location = New System.Drawing.Point(3, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(443, 89)
        Me.Panel11.TabIndex = 621
        '
        'btnSelCategorie
        '
        Me.btnSelCategorie.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelCategorie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelCategorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelCategorie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelCategorie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelCategorie.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelCategorie.Location = New System.Drawing.Point(401, 35)
        Me.btnSelCategorie.Name = "btnSelCategorie"
        Me.btnSelCategorie.Size = New System.Drawing.Size(30, 30)
        Me.btnSelCategorie.TabIndex = 635
        Me.btnSelCategorie.TabStop = False
        Me.btnSelCategorie.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(247, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 634
        Me.Label15.Text = "Posiz. Pulsante"
        '
        'txtIDBtnCat
        '
        Me.txtIDBtnCat.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBtnCat.Location = New System.Drawing.Point(332, 6)
        Me.txtIDBtnCat.MaxLength = 2
        Me.txtIDBtnCat.Name = "txtIDBtnCat"
        Me.txtIDBtnCat.Size = New System.Drawing.Size(66, 22)
        Me.txtIDBtnCat.TabIndex = 633
        Me.txtIDBtnCat.TabStop = False
        Me.txtIDBtnCat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMsgErrDescrCateg
        '
        Me.lblMsgErrDescrCateg.BackColor = System.Drawing.Color.Yellow
        Me.lblMsgErrDescrCateg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgErrDescrCateg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsgErrDescrCateg.Location = New System.Drawing.Point(11, 64)
        Me.lblMsgErrDescrCateg.Name = "lblMsgErrDescrCateg"
        Me.lblMsgErrDescrCateg.Size = New System.Drawing.Size(160, 18)
        Me.lblMsgErrDescrCateg.TabIndex = 631
        Me.lblMsgErrDescrCateg.Text = "Nome pulsante troppo lungo!!"
        Me.lblMsgErrDescrCateg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsgErrDescrCateg.Visible = False
        '
        'txtAggiornaPulsCateg
        '
        Me.txtAggiornaPulsCateg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAggiornaPulsCateg.Location = New System.Drawing.Point(9, 39)
        Me.txtAggiornaPulsCateg.Name = "txtAggiornaPulsCateg"
        Me.txtAggiornaPulsCateg.Size = New System.Drawing.Size(389, 22)
        Me.txtAggiornaPulsCateg.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(11, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(123, 13)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "Categoria da associare"
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Controls.Add(Me.btnAssegnaTastoCategoria)
        Me.Panel4.Location = New System.Drawing.Point(3, 97)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(443, 44)
        Me.Panel4.TabIndex = 726
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.w10_return_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(322, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(112, 36)
        Me.btnClose.TabIndex = 728
        Me.btnClose.Text = "Annulla"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnAssegnaTastoCategoria
        '
        Me.btnAssegnaTastoCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAssegnaTastoCategoria.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAssegnaTastoCategoria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAssegnaTastoCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssegnaTastoCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssegnaTastoCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssegnaTastoCategoria.ForeColor = System.Drawing.Color.Black
        Me.btnAssegnaTastoCategoria.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnAssegnaTastoCategoria.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssegnaTastoCategoria.Location = New System.Drawing.Point(210, 4)
        Me.btnAssegnaTastoCategoria.Name = "btnAssegnaTastoCategoria"
        Me.btnAssegnaTastoCategoria.Size = New System.Drawing.Size(112, 36)
        Me.btnAssegnaTastoCategoria.TabIndex = 727
        Me.btnAssegnaTastoCategoria.Text = "Conferma"
        Me.btnAssegnaTastoCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAssegnaTastoCategoria.UseVisualStyleBackColor = False
        '
        'frmInsCateg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(452, 145)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel11)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsCateg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Associa Pulsante Categoria"
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel11 As Panel
    Friend WithEvents lblMsgErrDescrCateg As Label
    Friend WithEvents txtAggiornaPulsCateg As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtIDBtnCat As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents btnAssegnaTastoCategoria As Button
    Friend WithEvents btnSelCategorie As Button
End Class
