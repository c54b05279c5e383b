<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAddCategoria
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblIDCateg = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.lblCategSuperiore = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtIDCategOwner = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtTestInsCategoria = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblIDCateg
        '
        Me.lblIDCateg.AutoSize = True
        Me.lblIDCateg.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDCateg.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblIDCateg.Location = New System.Drawing.Point(150, 26)
        Me.lblIDCateg.Name = "lblIDCateg"
        Me.lblIDCateg.Size = New System.Drawing.Size(23, 17)
        Me.lblIDCateg.TabIndex = 1584
        Me.lblIDCateg.Text = "---"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.label3.Location = New System.Drawing.Point(126, 26)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(26, 17)
        Me.label3.TabIndex = 1583
        Me.label3.Text = "id: "
        '
        'lblCategSuperiore
        '
        Me.lblCategSuperiore.AutoSize = True
        Me.lblCategSuperiore.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategSuperiore.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblCategSuperiore.Location = New System.Drawing.Point(151, 7)
        Me.lblCategSuperiore.Name = "lblCategSuperiore"
        Me.lblCategSuperiore.Size = New System.Drawing.Size(93, 17)
        Me.lblCategSuperiore.TabIndex = 1582
        Me.lblCategSuperiore.Text = "-----------------"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.label2.Location = New System.Drawing.Point(18, 7)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(130, 17)
        Me.label2.TabIndex = 1581
        Me.label2.Text = "Categoria superiore:"
        '
        'txtIDCategOwner
        '
        Me.txtIDCategOwner.Location = New System.Drawing.Point(184, 107)
        Me.txtIDCategOwner.Name = "txtIDCategOwner"
        Me.txtIDCategOwner.Size = New System.Drawing.Size(33, 22)
        Me.txtIDCategOwner.TabIndex = 1580
        Me.txtIDCategOwner.Visible = False
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(18, 51)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(88, 13)
        Me.label1.TabIndex = 1579
        Me.label1.Text = "Nome categoria"
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.White
        Me.btnConferma.Location = New System.Drawing.Point(18, 103)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(133, 38)
        Me.btnConferma.TabIndex = 1578
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.DarkRed
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(242, 103)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(133, 38)
        Me.btnClose.TabIndex = 1577
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtTestInsCategoria
        '
        Me.txtTestInsCategoria.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestInsCategoria.Location = New System.Drawing.Point(18, 67)
        Me.txtTestInsCategoria.Name = "txtTestInsCategoria"
        Me.txtTestInsCategoria.Size = New System.Drawing.Size(357, 25)
        Me.txtTestInsCategoria.TabIndex = 1576
        '
        'frmAddCategoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(392, 149)
        Me.Controls.Add(Me.lblIDCateg)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.lblCategSuperiore)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txtIDCategOwner)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtTestInsCategoria)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCategoria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuova Categoria"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents lblIDCateg As Label
    Private WithEvents label3 As Label
    Private WithEvents lblCategSuperiore As Label
    Private WithEvents label2 As Label
    Private WithEvents txtIDCategOwner As TextBox
    Private WithEvents label1 As Label
    Private WithEvents btnConferma As Button
    Private WithEvents btnClose As Button
    Private WithEvents txtTestInsCategoria As TextBox
End Class
