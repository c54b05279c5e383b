<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSelRepAbbuono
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelRepAbbuono))
        Me.btnRep3 = New System.Windows.Forms.Button()
        Me.btnRep2 = New System.Windows.Forms.Button()
        Me.btnRep1 = New System.Windows.Forms.Button()
        Me.btnRep4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnRep3
        '
        Me.btnRep3.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnRep3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRep3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRep3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRep3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRep3.ForeColor = System.Drawing.Color.White
        Me.btnRep3.Location = New System.Drawing.Point(241, 45)
        Me.btnRep3.Name = "btnRep3"
        Me.btnRep3.Size = New System.Drawing.Size(100, 58)
        Me.btnRep3.TabIndex = 962
        Me.btnRep3.Tag = "3"
        Me.btnRep3.Text = "Reparto 3"
        Me.btnRep3.UseVisualStyleBackColor = False
        '
        'btnRep2
        '
        Me.btnRep2.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnRep2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRep2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRep2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRep2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRep2.ForeColor = System.Drawing.Color.White
        Me.btnRep2.Location = New System.Drawing.Point(136, 45)
        Me.btnRep2.Name = "btnRep2"
        Me.btnRep2.Size = New System.Drawing.Size(100, 58)
        Me.btnRep2.TabIndex = 961
        Me.btnRep2.Tag = "2"
        Me.btnRep2.Text = "Reparto 2"
        Me.btnRep2.UseVisualStyleBackColor = False
        '
        'btnRep1
        '
        Me.btnRep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnRep1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRep1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRep1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRep1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRep1.ForeColor = System.Drawing.Color.White
        Me.btnRep1.Location = New System.Drawing.Point(31, 45)
        Me.btnRep1.Name = "btnRep1"
        Me.btnRep1.Size = New System.Drawing.Size(100, 58)
        Me.btnRep1.TabIndex = 960
        Me.btnRep1.Tag = "1"
        Me.btnRep1.Text = "Reparto 1"
        Me.btnRep1.UseVisualStyleBackColor = False
        '
        'btnRep4
        '
        Me.btnRep4.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btnRep4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRep4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRep4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRep4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRep4.ForeColor = System.Drawing.Color.White
        Me.btnRep4.Location = New System.Drawing.Point(346, 45)
        Me.btnRep4.Name = "btnRep4"
        Me.btnRep4.Size = New System.Drawing.Size(100, 58)
        Me.btnRep4.TabIndex = 963
        Me.btnRep4.Tag = "4"
        Me.btnRep4.Text = "Reparto 4"
        Me.btnRep4.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 20)
        Me.Label1.TabIndex = 964
        Me.Label1.Text = "Selezionare il Reparto Iva "
        '
        'frmSelRepAbbuono
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(476, 119)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRep4)
        Me.Controls.Add(Me.btnRep3)
        Me.Controls.Add(Me.btnRep2)
        Me.Controls.Add(Me.btnRep1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelRepAbbuono"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reparti IVA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRep3 As System.Windows.Forms.Button
    Friend WithEvents btnRep2 As System.Windows.Forms.Button
    Friend WithEvents btnRep1 As System.Windows.Forms.Button
    Friend WithEvents btnRep4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
End Class
