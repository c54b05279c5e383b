<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssociaTipologie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssociaTipologie))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAssocia_0 = New System.Windows.Forms.TextBox()
        Me.txtAssocia_1 = New System.Windows.Forms.TextBox()
        Me.txtAssocia_2 = New System.Windows.Forms.TextBox()
        Me.txtAssocia_3 = New System.Windows.Forms.TextBox()
        Me.txtAssocia_4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnCloseArt = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Articolo con Magazzino"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Articolo Assemblato"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Articolo con Numero Seriale"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Articolo Con Lotti/Scadenze"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Articolo Taglie e Colori"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAssocia_0
        '
        Me.txtAssocia_0.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssocia_0.Location = New System.Drawing.Point(200, 52)
        Me.txtAssocia_0.Name = "txtAssocia_0"
        Me.txtAssocia_0.Size = New System.Drawing.Size(100, 22)
        Me.txtAssocia_0.TabIndex = 6
        '
        'txtAssocia_1
        '
        Me.txtAssocia_1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssocia_1.Location = New System.Drawing.Point(200, 78)
        Me.txtAssocia_1.Name = "txtAssocia_1"
        Me.txtAssocia_1.Size = New System.Drawing.Size(100, 22)
        Me.txtAssocia_1.TabIndex = 7
        '
        'txtAssocia_2
        '
        Me.txtAssocia_2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssocia_2.Location = New System.Drawing.Point(200, 105)
        Me.txtAssocia_2.Name = "txtAssocia_2"
        Me.txtAssocia_2.Size = New System.Drawing.Size(100, 22)
        Me.txtAssocia_2.TabIndex = 8
        '
        'txtAssocia_3
        '
        Me.txtAssocia_3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssocia_3.Location = New System.Drawing.Point(200, 133)
        Me.txtAssocia_3.Name = "txtAssocia_3"
        Me.txtAssocia_3.Size = New System.Drawing.Size(100, 22)
        Me.txtAssocia_3.TabIndex = 9
        '
        'txtAssocia_4
        '
        Me.txtAssocia_4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssocia_4.Location = New System.Drawing.Point(200, 160)
        Me.txtAssocia_4.Name = "txtAssocia_4"
        Me.txtAssocia_4.Size = New System.Drawing.Size(100, 22)
        Me.txtAssocia_4.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(90, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 15)
        Me.Label6.TabIndex = 715
        Me.Label6.Text = "Associa Tipologia Articoli"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnEsci)
        Me.Panel1.Controls.Add(Me.btnCloseArt)
        Me.Panel1.Location = New System.Drawing.Point(0, 195)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 41)
        Me.Panel1.TabIndex = 716
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.Color.Black
        Me.btnEsci.Image = My.Resources.Resources.w10_exit_22px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(231, 5)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(81, 30)
        Me.btnEsci.TabIndex = 1
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnCloseArt
        '
        Me.btnCloseArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseArt.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCloseArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCloseArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseArt.ForeColor = System.Drawing.Color.Black
        Me.btnCloseArt.Image = My.Resources.Resources.w10_save_22px
        Me.btnCloseArt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseArt.Location = New System.Drawing.Point(150, 5)
        Me.btnCloseArt.Name = "btnCloseArt"
        Me.btnCloseArt.Size = New System.Drawing.Size(81, 30)
        Me.btnCloseArt.TabIndex = 2
        Me.btnCloseArt.Text = "Salva"
        Me.btnCloseArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseArt.UseVisualStyleBackColor = False
        '
        'frmAssociaTipologie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(317, 235)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAssocia_4)
        Me.Controls.Add(Me.txtAssocia_3)
        Me.Controls.Add(Me.txtAssocia_2)
        Me.Controls.Add(Me.txtAssocia_1)
        Me.Controls.Add(Me.txtAssocia_0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssociaTipologie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAssocia_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtAssocia_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAssocia_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAssocia_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAssocia_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents btnCloseArt As System.Windows.Forms.Button
End Class
