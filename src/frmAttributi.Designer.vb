<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttributi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.txtIdAttributeGropuColor = New System.Windows.Forms.TextBox()
        Me.cmbAttributoColor = New System.Windows.Forms.ComboBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtIdAttributeGropuSize = New System.Windows.Forms.TextBox()
        Me.cmbAttributoSelect = New System.Windows.Forms.ComboBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.lblIDarticolo = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel2
        '
        Me.panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel2.BackColor = System.Drawing.SystemColors.Info
        Me.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel2.Controls.Add(Me.txtIdAttributeGropuColor)
        Me.panel2.Controls.Add(Me.cmbAttributoColor)
        Me.panel2.Controls.Add(Me.label3)
        Me.panel2.Controls.Add(Me.txtIdAttributeGropuSize)
        Me.panel2.Controls.Add(Me.cmbAttributoSelect)
        Me.panel2.Controls.Add(Me.label2)
        Me.panel2.Controls.Add(Me.label1)
        Me.panel2.Location = New System.Drawing.Point(5, 5)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(409, 177)
        Me.panel2.TabIndex = 1540
        '
        'txtIdAttributeGropuColor
        '
        Me.txtIdAttributeGropuColor.BackColor = System.Drawing.SystemColors.Control
        Me.txtIdAttributeGropuColor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdAttributeGropuColor.ForeColor = System.Drawing.Color.Blue
        Me.txtIdAttributeGropuColor.Location = New System.Drawing.Point(321, 128)
        Me.txtIdAttributeGropuColor.Name = "txtIdAttributeGropuColor"
        Me.txtIdAttributeGropuColor.ReadOnly = True
        Me.txtIdAttributeGropuColor.Size = New System.Drawing.Size(70, 25)
        Me.txtIdAttributeGropuColor.TabIndex = 1582
        Me.txtIdAttributeGropuColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAttributoColor
        '
        Me.cmbAttributoColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAttributoColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttributoColor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAttributoColor.FormattingEnabled = True
        Me.cmbAttributoColor.Items.AddRange(New Object() {"Taglia/Misure", "Colore"})
        Me.cmbAttributoColor.Location = New System.Drawing.Point(9, 128)
        Me.cmbAttributoColor.Name = "cmbAttributoColor"
        Me.cmbAttributoColor.Size = New System.Drawing.Size(306, 25)
        Me.cmbAttributoColor.TabIndex = 1584
        '
        'label3
        '
        Me.label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.label3.Location = New System.Drawing.Point(6, 108)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(158, 17)
        Me.label3.TabIndex = 1583
        Me.label3.Text = "Tipologia attributo Colori"
        '
        'txtIdAttributeGropuSize
        '
        Me.txtIdAttributeGropuSize.BackColor = System.Drawing.SystemColors.Control
        Me.txtIdAttributeGropuSize.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdAttributeGropuSize.ForeColor = System.Drawing.Color.Blue
        Me.txtIdAttributeGropuSize.Location = New System.Drawing.Point(321, 65)
        Me.txtIdAttributeGropuSize.Name = "txtIdAttributeGropuSize"
        Me.txtIdAttributeGropuSize.ReadOnly = True
        Me.txtIdAttributeGropuSize.Size = New System.Drawing.Size(70, 25)
        Me.txtIdAttributeGropuSize.TabIndex = 1542
        Me.txtIdAttributeGropuSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAttributoSelect
        '
        Me.cmbAttributoSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAttributoSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttributoSelect.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAttributoSelect.FormattingEnabled = True
        Me.cmbAttributoSelect.Items.AddRange(New Object() {"Taglia/Misure", "Colore"})
        Me.cmbAttributoSelect.Location = New System.Drawing.Point(9, 65)
        Me.cmbAttributoSelect.Name = "cmbAttributoSelect"
        Me.cmbAttributoSelect.Size = New System.Drawing.Size(306, 25)
        Me.cmbAttributoSelect.TabIndex = 1581
        '
        'label2
        '
        Me.label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.label2.Location = New System.Drawing.Point(6, 45)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(310, 17)
        Me.label2.TabIndex = 1580
        Me.label2.Text = "Tipologia attributo Taglie, Misure, Dimensioni, ecc."
        '
        'label1
        '
        Me.label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.label1.Location = New System.Drawing.Point(4, 5)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(219, 20)
        Me.label1.TabIndex = 1537
        Me.label1.Text = "ASSOCIA CLASSE ATTRIBUTO"
        '
        'lblIDarticolo
        '
        Me.lblIDarticolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblIDarticolo.AutoSize = True
        Me.lblIDarticolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIDarticolo.Location = New System.Drawing.Point(10, 188)
        Me.lblIDarticolo.Name = "lblIDarticolo"
        Me.lblIDarticolo.Size = New System.Drawing.Size(58, 13)
        Me.lblIDarticolo.TabIndex = 1543
        Me.lblIDarticolo.Text = "IDArticolo"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.DarkRed
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(281, 188)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(133, 38)
        Me.btnClose.TabIndex = 1545
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDArticolo.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtIDArticolo.ForeColor = System.Drawing.Color.Blue
        Me.txtIDArticolo.Location = New System.Drawing.Point(5, 204)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.ReadOnly = True
        Me.txtIDArticolo.Size = New System.Drawing.Size(70, 22)
        Me.txtIDArticolo.TabIndex = 1542
        Me.txtIDArticolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.White
        Me.btnConferma.Location = New System.Drawing.Point(114, 188)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(167, 38)
        Me.btnConferma.TabIndex = 1544
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'frmAttributi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(419, 231)
        Me.Controls.Add(Me.lblIDarticolo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtIDArticolo)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttributi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Attributi"
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents txtIdAttributeGropuColor As Windows.Forms.TextBox
    Private WithEvents cmbAttributoColor As Windows.Forms.ComboBox
    Private WithEvents label3 As Windows.Forms.Label
    Private WithEvents txtIdAttributeGropuSize As Windows.Forms.TextBox
    Private WithEvents cmbAttributoSelect As Windows.Forms.ComboBox
    Private WithEvents label2 As Windows.Forms.Label
    Private WithEvents label1 As Windows.Forms.Label
    Private WithEvents lblIDarticolo As Windows.Forms.Label
    Private WithEvents btnClose As Windows.Forms.Button
    Private WithEvents txtIDArticolo As Windows.Forms.TextBox
    Private WithEvents btnConferma As Windows.Forms.Button
End Class
