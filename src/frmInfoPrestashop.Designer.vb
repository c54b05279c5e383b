<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoPrestashop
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
   'Non modificarla mediante l'editor del codice.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.Panel3 = New System.Windows.Forms.Panel()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.PictureBox1 = New System.Windows.Forms.PictureBox()
      Me.PictureBox2 = New System.Windows.Forms.PictureBox()
      Me.Label1 = New System.Windows.Forms.Label()
      Me.Panel3.SuspendLayout()
      CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'Panel3
      '
      Me.Panel3.BackColor = System.Drawing.Color.White
      Me.Panel3.Controls.Add(Me.Label2)
      Me.Panel3.Controls.Add(Me.PictureBox1)
      Me.Panel3.Location = New System.Drawing.Point(5, 3)
      Me.Panel3.Name = "Panel3"
      Me.Panel3.Size = New System.Drawing.Size(510, 197)
      Me.Panel3.TabIndex = 2
      '
      'Label2
      '
      Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
      Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.ForeColor = System.Drawing.Color.White
      Me.Label2.Location = New System.Drawing.Point(5, 1)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(503, 45)
      Me.Label2.TabIndex = 5
      Me.Label2.Text = "Da oggi è disponibile il modulo e-commerce per gestire gli articoli sul negozio on" & _
    "line direttamente dal gestionale Evralix" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
      '
      'PictureBox1
      '
      Me.PictureBox1.Image = My.Resources.Resources.PrestaShop
      Me.PictureBox1.Location = New System.Drawing.Point(82, 48)
      Me.PictureBox1.Name = "PictureBox1"
      Me.PictureBox1.Size = New System.Drawing.Size(348, 145)
      Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
      Me.PictureBox1.TabIndex = 0
      Me.PictureBox1.TabStop = False
      '
      'PictureBox2
      '
      Me.PictureBox2.Image = My.Resources.Resources.esempioPrestashop
      Me.PictureBox2.Location = New System.Drawing.Point(5, 203)
      Me.PictureBox2.Name = "PictureBox2"
      Me.PictureBox2.Size = New System.Drawing.Size(510, 351)
      Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
      Me.PictureBox2.TabIndex = 3
      Me.PictureBox2.TabStop = False
      '
      'Label1
      '
      Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
      Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.Color.White
      Me.Label1.Location = New System.Drawing.Point(5, 560)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(510, 70)
      Me.Label1.TabIndex = 4
      Me.Label1.Text = "Per informazioni sull'acquisto del modulo Prestashop o per la realizzazione di un " & _
    "sito e-commerce, contattare il supporto tecnico." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e-mail:" & _
    " info@supporto-gestionale.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
      Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'frmInfoPrestashop
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.GhostWhite
      Me.ClientSize = New System.Drawing.Size(521, 635)
      Me.Controls.Add(Me.Label1)
      Me.Controls.Add(Me.PictureBox2)
      Me.Controls.Add(Me.Panel3)
      Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
      Me.Name = "frmInfoPrestashop"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Info negozio online Prestashop"
      Me.Panel3.ResumeLayout(False)
      Me.Panel3.PerformLayout()
      CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents Panel3 As System.Windows.Forms.Panel
   Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
   Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
