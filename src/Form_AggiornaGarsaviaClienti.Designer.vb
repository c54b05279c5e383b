<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_AggiornaGarsaviaClienti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_AggiornaGarsaviaClienti))
        Me.lblClienteSelezionati = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ckboxAttivaGarsavia = New System.Windows.Forms.CheckBox()
        Me.txtGarsavia = New System.Windows.Forms.TextBox()
        Me.lblfido = New System.Windows.Forms.Label()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblClienteSelezionati
        '
        Me.lblClienteSelezionati.AutoSize = True
        Me.lblClienteSelezionati.BackColor = System.Drawing.Color.Transparent
        Me.lblClienteSelezionati.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteSelezionati.ForeColor = System.Drawing.Color.White
        Me.lblClienteSelezionati.Location = New System.Drawing.Point(211, 12)
        Me.lblClienteSelezionati.Name = "lblClienteSelezionati"
        Me.lblClienteSelezionati.Size = New System.Drawing.Size(115, 17)
        Me.lblClienteSelezionati.TabIndex = 751
        Me.lblClienteSelezionati.Text = "Clienti selezionati: "
        Me.lblClienteSelezionati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ckboxAttivaGarsavia)
        Me.Panel1.Controls.Add(Me.txtGarsavia)
        Me.Panel1.Controls.Add(Me.lblfido)
        Me.Panel1.Controls.Add(Me.btnConferma)
        Me.Panel1.Location = New System.Drawing.Point(4, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(394, 69)
        Me.Panel1.TabIndex = 756
        '
        'ckboxAttivaGarsavia
        '
        Me.ckboxAttivaGarsavia.AutoSize = True
        Me.ckboxAttivaGarsavia.Location = New System.Drawing.Point(201, 27)
        Me.ckboxAttivaGarsavia.Name = "ckboxAttivaGarsavia"
        Me.ckboxAttivaGarsavia.Size = New System.Drawing.Size(53, 17)
        Me.ckboxAttivaGarsavia.TabIndex = 771
        Me.ckboxAttivaGarsavia.Text = "Attiva"
        Me.ckboxAttivaGarsavia.UseVisualStyleBackColor = True
        '
        'txtGarsavia
        '
        Me.txtGarsavia.AcceptsReturn = True
        Me.txtGarsavia.AcceptsTab = True
        Me.txtGarsavia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGarsavia.Location = New System.Drawing.Point(59, 24)
        Me.txtGarsavia.Name = "txtGarsavia"
        Me.txtGarsavia.Size = New System.Drawing.Size(137, 22)
        Me.txtGarsavia.TabIndex = 769
        Me.txtGarsavia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblfido
        '
        Me.lblfido.AutoSize = True
        Me.lblfido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfido.Location = New System.Drawing.Point(23, 29)
        Me.lblfido.Name = "lblfido"
        Me.lblfido.Size = New System.Drawing.Size(33, 13)
        Me.lblfido.TabIndex = 770
        Me.lblfido.Text = "Garsavia:"
        '
        'btnConferma
        '
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(260, 13)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 763
        Me.btnConferma.Text = "Aggiorna"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 21)
        Me.Label1.TabIndex = 764
        Me.Label1.Text = "Reimposta valore Garsavia"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.lblClienteSelezionati)
        Me.Panel5.Location = New System.Drawing.Point(4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(394, 42)
        Me.Panel5.TabIndex = 765
        '
        'Form_AggiornaGarsaviaClienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(401, 124)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_AggiornaGarsaviaClienti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna dati prodotto"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblClienteSelezionati As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnConferma As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents ckboxAttivaGarsavia As CheckBox
    Friend WithEvents txtGarsavia As TextBox
    Friend WithEvents lblfido As Label
End Class
