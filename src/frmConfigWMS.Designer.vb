<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigWMS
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
        Me.grp_DatabaseSuServer = New System.Windows.Forms.GroupBox()
        Me.btnConfermaConnServer = New System.Windows.Forms.Button()
        Me.cmbdatabase = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbserver = New System.Windows.Forms.ComboBox()
        Me.opz_autentSQL = New System.Windows.Forms.RadioButton()
        Me.gr_autentSQL = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUtente = New System.Windows.Forms.TextBox()
        Me.opz_autentWindows = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSringaConnCorrente = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnConfermaEApplica = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.txtValoreCella = New System.Windows.Forms.TextBox()
        Me.grp_DatabaseSuServer.SuspendLayout()
        Me.gr_autentSQL.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_DatabaseSuServer
        '
        Me.grp_DatabaseSuServer.BackColor = System.Drawing.SystemColors.Control
        Me.grp_DatabaseSuServer.Controls.Add(Me.btnConfermaConnServer)
        Me.grp_DatabaseSuServer.Controls.Add(Me.cmbdatabase)
        Me.grp_DatabaseSuServer.Controls.Add(Me.Label11)
        Me.grp_DatabaseSuServer.Controls.Add(Me.Label8)
        Me.grp_DatabaseSuServer.Controls.Add(Me.cmbserver)
        Me.grp_DatabaseSuServer.Controls.Add(Me.opz_autentSQL)
        Me.grp_DatabaseSuServer.Controls.Add(Me.gr_autentSQL)
        Me.grp_DatabaseSuServer.Controls.Add(Me.opz_autentWindows)
        Me.grp_DatabaseSuServer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grp_DatabaseSuServer.Location = New System.Drawing.Point(8, 8)
        Me.grp_DatabaseSuServer.Name = "grp_DatabaseSuServer"
        Me.grp_DatabaseSuServer.Size = New System.Drawing.Size(622, 219)
        Me.grp_DatabaseSuServer.TabIndex = 7
        Me.grp_DatabaseSuServer.TabStop = False
        Me.grp_DatabaseSuServer.Text = "Connessione Database SQL Server "
        '
        'btnConfermaConnServer
        '
        Me.btnConfermaConnServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaConnServer.BackColor = System.Drawing.Color.White
        Me.btnConfermaConnServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaConnServer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaConnServer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnConfermaConnServer.Image = My.Resources.Resources.w10_connected_32px
        Me.btnConfermaConnServer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaConnServer.Location = New System.Drawing.Point(483, 151)
        Me.btnConfermaConnServer.Name = "btnConfermaConnServer"
        Me.btnConfermaConnServer.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaConnServer.TabIndex = 730
        Me.btnConfermaConnServer.Text = "Genera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "stringa"
        Me.btnConfermaConnServer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaConnServer.UseVisualStyleBackColor = False
        '
        'cmbdatabase
        '
        Me.cmbdatabase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbdatabase.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbdatabase.FormattingEnabled = True
        Me.cmbdatabase.Location = New System.Drawing.Point(115, 96)
        Me.cmbdatabase.Name = "cmbdatabase"
        Me.cmbdatabase.Size = New System.Drawing.Size(356, 21)
        Me.cmbdatabase.TabIndex = 33
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(45, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Database:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(29, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Nome Server:"
        '
        'cmbserver
        '
        Me.cmbserver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbserver.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbserver.FormattingEnabled = True
        Me.cmbserver.Location = New System.Drawing.Point(115, 67)
        Me.cmbserver.Name = "cmbserver"
        Me.cmbserver.Size = New System.Drawing.Size(356, 21)
        Me.cmbserver.TabIndex = 34
        '
        'opz_autentSQL
        '
        Me.opz_autentSQL.AutoSize = True
        Me.opz_autentSQL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opz_autentSQL.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opz_autentSQL.Location = New System.Drawing.Point(385, 33)
        Me.opz_autentSQL.Name = "opz_autentSQL"
        Me.opz_autentSQL.Size = New System.Drawing.Size(168, 17)
        Me.opz_autentSQL.TabIndex = 8
        Me.opz_autentSQL.Text = "Metodo Autenticazione SQL"
        Me.opz_autentSQL.UseVisualStyleBackColor = True
        '
        'gr_autentSQL
        '
        Me.gr_autentSQL.Controls.Add(Me.Label10)
        Me.gr_autentSQL.Controls.Add(Me.txtPassword)
        Me.gr_autentSQL.Controls.Add(Me.Label9)
        Me.gr_autentSQL.Controls.Add(Me.txtUtente)
        Me.gr_autentSQL.Enabled = False
        Me.gr_autentSQL.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.gr_autentSQL.Location = New System.Drawing.Point(115, 134)
        Me.gr_autentSQL.Name = "gr_autentSQL"
        Me.gr_autentSQL.Size = New System.Drawing.Size(356, 75)
        Me.gr_autentSQL.TabIndex = 10
        Me.gr_autentSQL.TabStop = False
        Me.gr_autentSQL.Text = "Autenticazione"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(174, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPassword.Location = New System.Drawing.Point(170, 45)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(169, 22)
        Me.txtPassword.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(17, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Nome Utente"
        '
        'txtUtente
        '
        Me.txtUtente.BackColor = System.Drawing.Color.White
        Me.txtUtente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtUtente.Location = New System.Drawing.Point(13, 45)
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(148, 22)
        Me.txtUtente.TabIndex = 11
        Me.txtUtente.Text = "sa"
        '
        'opz_autentWindows
        '
        Me.opz_autentWindows.AutoSize = True
        Me.opz_autentWindows.Checked = True
        Me.opz_autentWindows.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opz_autentWindows.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opz_autentWindows.Location = New System.Drawing.Point(81, 33)
        Me.opz_autentWindows.Name = "opz_autentWindows"
        Me.opz_autentWindows.Size = New System.Drawing.Size(198, 17)
        Me.opz_autentWindows.TabIndex = 7
        Me.opz_autentWindows.TabStop = True
        Me.opz_autentWindows.Text = "Metodo Autenticazione Windows"
        Me.opz_autentWindows.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 237)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Stringa di connessione generata"
        '
        'txtSringaConnCorrente
        '
        Me.txtSringaConnCorrente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSringaConnCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtSringaConnCorrente.Location = New System.Drawing.Point(8, 253)
        Me.txtSringaConnCorrente.Multiline = True
        Me.txtSringaConnCorrente.Name = "txtSringaConnCorrente"
        Me.txtSringaConnCorrente.ReadOnly = True
        Me.txtSringaConnCorrente.Size = New System.Drawing.Size(618, 81)
        Me.txtSringaConnCorrente.TabIndex = 29
        Me.txtSringaConnCorrente.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnConfermaEApplica)
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Controls.Add(Me.txtValoreCella)
        Me.Panel2.Location = New System.Drawing.Point(8, 341)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(622, 49)
        Me.Panel2.TabIndex = 898
        '
        'btnConfermaEApplica
        '
        Me.btnConfermaEApplica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaEApplica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaEApplica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaEApplica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaEApplica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnConfermaEApplica.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaEApplica.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConfermaEApplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaEApplica.Location = New System.Drawing.Point(4, 5)
        Me.btnConfermaEApplica.Name = "btnConfermaEApplica"
        Me.btnConfermaEApplica.Size = New System.Drawing.Size(132, 40)
        Me.btnConfermaEApplica.TabIndex = 730
        Me.btnConfermaEApplica.Text = "Applica stringa"
        Me.btnConfermaEApplica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaEApplica.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.White
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(508, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 729
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'txtValoreCella
        '
        Me.txtValoreCella.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtValoreCella.Location = New System.Drawing.Point(155, 5)
        Me.txtValoreCella.Name = "txtValoreCella"
        Me.txtValoreCella.Size = New System.Drawing.Size(92, 20)
        Me.txtValoreCella.TabIndex = 703
        Me.txtValoreCella.Visible = False
        '
        'frmConfigWMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(638, 394)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSringaConnCorrente)
        Me.Controls.Add(Me.grp_DatabaseSuServer)
        Me.Name = "frmConfigWMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Connessione Archivio WMS"
        Me.grp_DatabaseSuServer.ResumeLayout(False)
        Me.grp_DatabaseSuServer.PerformLayout()
        Me.gr_autentSQL.ResumeLayout(False)
        Me.gr_autentSQL.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp_DatabaseSuServer As System.Windows.Forms.GroupBox
    Friend WithEvents btnConfermaConnServer As System.Windows.Forms.Button
    Public WithEvents cmbdatabase As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cmbserver As System.Windows.Forms.ComboBox
    Friend WithEvents opz_autentSQL As System.Windows.Forms.RadioButton
    Friend WithEvents gr_autentSQL As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtUtente As System.Windows.Forms.TextBox
    Friend WithEvents opz_autentWindows As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSringaConnCorrente As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnConfermaEApplica As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents txtValoreCella As System.Windows.Forms.TextBox
End Class
