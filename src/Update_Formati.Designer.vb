<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Update_Formati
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPeso = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbUmPeso = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLunghezza = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtProfondità = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAltezza = New System.Windows.Forms.TextBox()
        Me.lblDiametro = New System.Windows.Forms.Label()
        Me.txtDiametro = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbUmDimensione = New System.Windows.Forms.ComboBox()
        Me.btnAggiorna = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Peso"
        '
        'txtPeso
        '
        Me.txtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPeso.Location = New System.Drawing.Point(17, 28)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(83, 22)
        Me.txtPeso.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(104, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "U.M. Peso"
        '
        'cmbUmPeso
        '
        Me.cmbUmPeso.FormattingEnabled = True
        Me.cmbUmPeso.Location = New System.Drawing.Point(104, 28)
        Me.cmbUmPeso.Name = "cmbUmPeso"
        Me.cmbUmPeso.Size = New System.Drawing.Size(83, 23)
        Me.cmbUmPeso.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(200, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Lunghezza (L)"
        '
        'txtLunghezza
        '
        Me.txtLunghezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLunghezza.Location = New System.Drawing.Point(200, 28)
        Me.txtLunghezza.Name = "txtLunghezza"
        Me.txtLunghezza.Size = New System.Drawing.Size(83, 22)
        Me.txtLunghezza.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(289, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Profondità (I)"
        '
        'txtProfondità
        '
        Me.txtProfondità.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProfondità.Location = New System.Drawing.Point(289, 28)
        Me.txtProfondità.Name = "txtProfondità"
        Me.txtProfondità.Size = New System.Drawing.Size(83, 22)
        Me.txtProfondità.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(378, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Altezza (H)"
        '
        'txtAltezza
        '
        Me.txtAltezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAltezza.Location = New System.Drawing.Point(378, 28)
        Me.txtAltezza.Name = "txtAltezza"
        Me.txtAltezza.Size = New System.Drawing.Size(83, 22)
        Me.txtAltezza.TabIndex = 9
        '
        'lblDiametro
        '
        Me.lblDiametro.AutoSize = True
        Me.lblDiametro.Location = New System.Drawing.Point(467, 12)
        Me.lblDiametro.Name = "lblDiametro"
        Me.lblDiametro.Size = New System.Drawing.Size(70, 13)
        Me.lblDiametro.TabIndex = 10
        Me.lblDiametro.Text = "Diametro Ø"
        '
        'txtDiametro
        '
        Me.txtDiametro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDiametro.Location = New System.Drawing.Point(467, 28)
        Me.txtDiametro.Name = "txtDiametro"
        Me.txtDiametro.Size = New System.Drawing.Size(83, 22)
        Me.txtDiametro.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(556, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "U.M. Misure"
        '
        'cmbUmDimensione
        '
        Me.cmbUmDimensione.FormattingEnabled = True
        Me.cmbUmDimensione.MaxLength = 10
        Me.cmbUmDimensione.Location = New System.Drawing.Point(556, 28)
        Me.cmbUmDimensione.Name = "cmbUmDimensione"
        Me.cmbUmDimensione.Size = New System.Drawing.Size(94, 23)
        Me.cmbUmDimensione.TabIndex = 13
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(450, 70)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(100, 36)
        Me.btnAggiorna.TabIndex = 14
        Me.btnAggiorna.Text = "Aggiorna"
        Me.btnAggiorna.UseVisualStyleBackColor = True
        '
        'btnEsci
        '
        Me.btnEsci.Location = New System.Drawing.Point(556, 70)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 15
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'Update_Formati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(670, 118)
        Me.Controls.Add(Me.btnEsci)
        Me.Controls.Add(Me.btnAggiorna)
        Me.Controls.Add(Me.cmbUmDimensione)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDiametro)
        Me.Controls.Add(Me.lblDiametro)
        Me.Controls.Add(Me.txtAltezza)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtProfondità)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtLunghezza)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbUmPeso)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPeso)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Update_Formati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica formato"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbUmPeso As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLunghezza As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtProfondità As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAltezza As System.Windows.Forms.TextBox
    Friend WithEvents lblDiametro As System.Windows.Forms.Label
    Friend WithEvents txtDiametro As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbUmDimensione As System.Windows.Forms.ComboBox
    Friend WithEvents btnAggiorna As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
End Class
