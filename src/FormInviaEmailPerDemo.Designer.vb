<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInviaEmailPerDemo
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

    'Richiesta da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInviaEmailPerDemo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCodiceLicenza = New System.Windows.Forms.Label()
        Me.ErrorNominativo = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorEmail = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblErrEmail = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblErroreNominativo = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtNominativo = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnInvia = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckTrattamentoDati = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.ErrorNominativo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 63)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Per richiedere l'attivazione della demo, vi invitiamo a compilare e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ad inv" &
    "iare il modulo sottostante. Grazie." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Campi obbligatori"
        '
        'lblCodiceLicenza
        '
        Me.lblCodiceLicenza.AutoSize = True
        Me.lblCodiceLicenza.ForeColor = System.Drawing.Color.White
        Me.lblCodiceLicenza.Location = New System.Drawing.Point(181, 5)
        Me.lblCodiceLicenza.Name = "lblCodiceLicenza"
        Me.lblCodiceLicenza.Size = New System.Drawing.Size(42, 13)
        Me.lblCodiceLicenza.TabIndex = 35
        Me.lblCodiceLicenza.Text = "Codice"
        '
        'ErrorNominativo
        '
        Me.ErrorNominativo.ContainerControl = Me
        '
        'ErrorEmail
        '
        Me.ErrorEmail.ContainerControl = Me
        '
        'lblErrEmail
        '
        Me.lblErrEmail.AutoSize = True
        Me.lblErrEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrEmail.ForeColor = System.Drawing.Color.Black
        Me.lblErrEmail.Location = New System.Drawing.Point(221, 131)
        Me.lblErrEmail.Name = "lblErrEmail"
        Me.lblErrEmail.Size = New System.Drawing.Size(38, 15)
        Me.lblErrEmail.TabIndex = 72
        Me.lblErrEmail.Text = "Errore"
        Me.lblErrEmail.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(218, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 15)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "E mail (*)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.Location = New System.Drawing.Point(221, 105)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(200, 23)
        Me.txtEmail.TabIndex = 67
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Telefono "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(15, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 15)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Nominativo *"
        '
        'lblErroreNominativo
        '
        Me.lblErroreNominativo.AutoSize = True
        Me.lblErroreNominativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErroreNominativo.ForeColor = System.Drawing.Color.Black
        Me.lblErroreNominativo.Location = New System.Drawing.Point(17, 64)
        Me.lblErroreNominativo.Name = "lblErroreNominativo"
        Me.lblErroreNominativo.Size = New System.Drawing.Size(38, 15)
        Me.lblErroreNominativo.TabIndex = 68
        Me.lblErroreNominativo.Text = "Errore"
        Me.lblErroreNominativo.Visible = False
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.ForeColor = System.Drawing.Color.Black
        Me.txtTel.Location = New System.Drawing.Point(15, 105)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(200, 23)
        Me.txtTel.TabIndex = 66
        '
        'txtNominativo
        '
        Me.txtNominativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNominativo.ForeColor = System.Drawing.Color.Black
        Me.txtNominativo.Location = New System.Drawing.Point(17, 40)
        Me.txtNominativo.Name = "txtNominativo"
        Me.txtNominativo.Size = New System.Drawing.Size(406, 23)
        Me.txtNominativo.TabIndex = 65
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnInvia)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(4, 403)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(440, 50)
        Me.Panel2.TabIndex = 516
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(6, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "info@richieste-demo.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(5, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 15)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Contatti:"
        '
        'btnInvia
        '
        Me.btnInvia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInvia.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInvia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInvia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInvia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInvia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvia.ForeColor = System.Drawing.Color.Black
        Me.btnInvia.Image = My.Resources.Resources.w10_send_email_32px
        Me.btnInvia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInvia.Location = New System.Drawing.Point(306, 4)
        Me.btnInvia.Name = "btnInvia"
        Me.btnInvia.Size = New System.Drawing.Size(123, 40)
        Me.btnInvia.TabIndex = 893
        Me.btnInvia.Text = "Invia Richiesta"
        Me.btnInvia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInvia.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Yellow
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(44, 225)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(356, 72)
        Me.TextBox1.TabIndex = 541
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'CheckTrattamentoDati
        '
        Me.CheckTrattamentoDati.AutoSize = True
        Me.CheckTrattamentoDati.Location = New System.Drawing.Point(46, 300)
        Me.CheckTrattamentoDati.Name = "CheckTrattamentoDati"
        Me.CheckTrattamentoDati.Size = New System.Drawing.Size(274, 17)
        Me.CheckTrattamentoDati.TabIndex = 540
        Me.CheckTrattamentoDati.Text = "Ho letto e acconsento l'informativa sulla privacy."
        Me.CheckTrattamentoDati.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Emoji", 11.25!, System.Drawing.FontStyle.Italic)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(18, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(407, 66)
        Me.Label4.TabIndex = 539
        Me.Label4.Text = "Attenzione: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "È necessario inserire un indirizzo email  " & _
    "valido per ricevere il codice di sblocco per provare la demo."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtNominativo)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.lblCodiceLicenza)
        Me.Panel1.Controls.Add(Me.CheckTrattamentoDati)
        Me.Panel1.Controls.Add(Me.txtTel)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblErroreNominativo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblErrEmail)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Location = New System.Drawing.Point(7, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 328)
        Me.Panel1.TabIndex = 542
        '
        'FormInviaEmailPerDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(450, 460)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInviaEmailPerDemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attivazione Demo"
        CType(Me.ErrorNominativo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents lblCodiceLicenza As Label
    Friend WithEvents ErrorNominativo As ErrorProvider
    Friend WithEvents ErrorEmail As ErrorProvider
    Friend WithEvents lblErrEmail As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblErroreNominativo As Label
    Friend WithEvents txtTel As TextBox
    Friend WithEvents txtNominativo As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents btnInvia As Button
    Public WithEvents TextBox1 As TextBox
    Friend WithEvents CheckTrattamentoDati As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel1 As Panel
End Class
