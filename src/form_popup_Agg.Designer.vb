<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_popup_Agg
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblTestoAggiornamento = New System.Windows.Forms.Label()
        Me.ckbNonVisMessaggio = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TimerDissolvenzaIniziale = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCambioImmagine = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TimerDissolvenzaFinale = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLocationIniziale = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLocationFinale = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(63, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Aggiornamento Evralix"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(413, 186)
        Me.ShapeContainer1.TabIndex = 2
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 62
        Me.LineShape1.X2 = 352
        Me.LineShape1.Y1 = 37
        Me.LineShape1.Y2 = 37
        '
        'lblTestoAggiornamento
        '
        Me.lblTestoAggiornamento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTestoAggiornamento.Location = New System.Drawing.Point(20, 57)
        Me.lblTestoAggiornamento.Name = "lblTestoAggiornamento"
        Me.lblTestoAggiornamento.Size = New System.Drawing.Size(372, 100)
        Me.lblTestoAggiornamento.TabIndex = 3
        '
        'ckbNonVisMessaggio
        '
        Me.ckbNonVisMessaggio.AutoSize = True
        Me.ckbNonVisMessaggio.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ckbNonVisMessaggio.Location = New System.Drawing.Point(12, 164)
        Me.ckbNonVisMessaggio.Name = "ckbNonVisMessaggio"
        Me.ckbNonVisMessaggio.Size = New System.Drawing.Size(225, 17)
        Me.ckbNonVisMessaggio.TabIndex = 4
        Me.ckbNonVisMessaggio.Text = "non visualizzare più questo messaggio"
        Me.ckbNonVisMessaggio.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(390, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TimerDissolvenzaIniziale
        '
        Me.TimerDissolvenzaIniziale.Interval = 80
        '
        'TimerCambioImmagine
        '
        Me.TimerCambioImmagine.Interval = 500
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.info_icon_yellow
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TimerDissolvenzaFinale
        '
        Me.TimerDissolvenzaFinale.Interval = 200
        '
        'TimerLocationIniziale
        '
        Me.TimerLocationIniziale.Interval = 1
        '
        'TimerLocationFinale
        '
        Me.TimerLocationFinale.Interval = 1
        '
        'Form_popup_Agg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(413, 186)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ckbNonVisMessaggio)
        Me.Controls.Add(Me.lblTestoAggiornamento)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form_popup_Agg"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Aggiornamento"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblTestoAggiornamento As Label
    Friend WithEvents ckbNonVisMessaggio As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TimerDissolvenzaIniziale As System.Windows.Forms.Timer
    Friend WithEvents TimerCambioImmagine As System.Windows.Forms.Timer
    Friend WithEvents TimerDissolvenzaFinale As System.Windows.Forms.Timer
    Friend WithEvents TimerLocationIniziale As System.Windows.Forms.Timer
    Friend WithEvents TimerLocationFinale As System.Windows.Forms.Timer
End Class
