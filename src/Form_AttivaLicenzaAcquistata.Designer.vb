<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_AttivaLicenzaAcquistata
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
        Me.panVersioneAttivata = New System.Windows.Forms.Panel()
        Me.lblModuliAttivi = New System.Windows.Forms.Label()
        Me.lblCodiceAttivazione = New System.Windows.Forms.Label()
        Me.lblInfoScadenza = New System.Windows.Forms.Label()
        Me.lblVers = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnAttivaLicenza = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CBContabilità = New System.Windows.Forms.CheckBox()
        Me.CBPlanning = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CBStatistiche = New System.Windows.Forms.CheckBox()
        Me.CBModuloVB = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSelezVersione = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCodAttivaLicenza = New System.Windows.Forms.TextBox()
        Me.txtCodLicenza = New System.Windows.Forms.TextBox()
        Me.cmbVersioni = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblContabAttiva = New System.Windows.Forms.Label()
        Me.panVersioneAttivata.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'panVersioneAttivata
        '
        Me.panVersioneAttivata.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panVersioneAttivata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panVersioneAttivata.Controls.Add(Me.lblContabAttiva)
        Me.panVersioneAttivata.Controls.Add(Me.lblModuliAttivi)
        Me.panVersioneAttivata.Controls.Add(Me.lblCodiceAttivazione)
        Me.panVersioneAttivata.Controls.Add(Me.lblInfoScadenza)
        Me.panVersioneAttivata.Controls.Add(Me.lblVers)
        Me.panVersioneAttivata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panVersioneAttivata.ForeColor = System.Drawing.Color.White
        Me.panVersioneAttivata.Location = New System.Drawing.Point(6, 3)
        Me.panVersioneAttivata.Name = "panVersioneAttivata"
        Me.panVersioneAttivata.Size = New System.Drawing.Size(455, 97)
        Me.panVersioneAttivata.TabIndex = 512
        '
        'lblModuliAttivi
        '
        Me.lblModuliAttivi.AutoSize = True
        Me.lblModuliAttivi.BackColor = System.Drawing.Color.Transparent
        Me.lblModuliAttivi.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModuliAttivi.ForeColor = System.Drawing.Color.White
        Me.lblModuliAttivi.Location = New System.Drawing.Point(3, 45)
        Me.lblModuliAttivi.Name = "lblModuliAttivi"
        Me.lblModuliAttivi.Size = New System.Drawing.Size(87, 17)
        Me.lblModuliAttivi.TabIndex = 513
        Me.lblModuliAttivi.Text = "Moduli attivi:"
        '
        'lblCodiceAttivazione
        '
        Me.lblCodiceAttivazione.AutoSize = True
        Me.lblCodiceAttivazione.BackColor = System.Drawing.Color.Transparent
        Me.lblCodiceAttivazione.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodiceAttivazione.ForeColor = System.Drawing.Color.White
        Me.lblCodiceAttivazione.Location = New System.Drawing.Point(3, 24)
        Me.lblCodiceAttivazione.Name = "lblCodiceAttivazione"
        Me.lblCodiceAttivazione.Size = New System.Drawing.Size(121, 17)
        Me.lblCodiceAttivazione.TabIndex = 512
        Me.lblCodiceAttivazione.Text = "Codice attivazione:"
        '
        'lblInfoScadenza
        '
        Me.lblInfoScadenza.AutoSize = True
        Me.lblInfoScadenza.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoScadenza.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoScadenza.ForeColor = System.Drawing.Color.White
        Me.lblInfoScadenza.Location = New System.Drawing.Point(254, 3)
        Me.lblInfoScadenza.Name = "lblInfoScadenza"
        Me.lblInfoScadenza.Size = New System.Drawing.Size(144, 17)
        Me.lblInfoScadenza.TabIndex = 511
        Me.lblInfoScadenza.Text = "N°giorni alla scadenza:"
        Me.lblInfoScadenza.Visible = False
        '
        'lblVers
        '
        Me.lblVers.AutoSize = True
        Me.lblVers.BackColor = System.Drawing.Color.Transparent
        Me.lblVers.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVers.ForeColor = System.Drawing.Color.White
        Me.lblVers.Location = New System.Drawing.Point(3, 3)
        Me.lblVers.Name = "lblVers"
        Me.lblVers.Size = New System.Drawing.Size(187, 17)
        Me.lblVers.TabIndex = 510
        Me.lblVers.Text = "Licenza attiva: Versione Demo"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.btnAttivaLicenza)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lblSelezVersione)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.txtCodAttivaLicenza)
        Me.Panel3.Controls.Add(Me.txtCodLicenza)
        Me.Panel3.Controls.Add(Me.cmbVersioni)
        Me.Panel3.Location = New System.Drawing.Point(4, 106)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(455, 223)
        Me.Panel3.TabIndex = 46
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(132, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 25)
        Me.Label6.TabIndex = 1004
        Me.Label6.Text = "Attivazione licenza"
        '
        'btnAttivaLicenza
        '
        Me.btnAttivaLicenza.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnAttivaLicenza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAttivaLicenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAttivaLicenza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAttivaLicenza.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAttivaLicenza.ForeColor = System.Drawing.Color.White
        Me.btnAttivaLicenza.Image = My.Resources.Resources.w10key_32Whitepx
        Me.btnAttivaLicenza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAttivaLicenza.Location = New System.Drawing.Point(6, 177)
        Me.btnAttivaLicenza.Name = "btnAttivaLicenza"
        Me.btnAttivaLicenza.Size = New System.Drawing.Size(245, 36)
        Me.btnAttivaLicenza.TabIndex = 1003
        Me.btnAttivaLicenza.Text = "ATTIVA LICENZA"
        Me.btnAttivaLicenza.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Info
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.CBContabilità)
        Me.Panel5.Controls.Add(Me.CBPlanning)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.CBStatistiche)
        Me.Panel5.Controls.Add(Me.CBModuloVB)
        Me.Panel5.Location = New System.Drawing.Point(263, 55)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(180, 158)
        Me.Panel5.TabIndex = 515
        '
        'CBContabilità
        '
        Me.CBContabilità.AutoSize = True
        Me.CBContabilità.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBContabilità.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBContabilità.ForeColor = System.Drawing.Color.Black
        Me.CBContabilità.Location = New System.Drawing.Point(6, 121)
        Me.CBContabilità.Name = "CBContabilità"
        Me.CBContabilità.Size = New System.Drawing.Size(172, 19)
        Me.CBContabilità.TabIndex = 1005
        Me.CBContabilità.Text = "Scritture contabili / bilancio"
        Me.CBContabilità.UseVisualStyleBackColor = True
        '
        'CBPlanning
        '
        Me.CBPlanning.AutoSize = True
        Me.CBPlanning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBPlanning.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBPlanning.ForeColor = System.Drawing.Color.Black
        Me.CBPlanning.Location = New System.Drawing.Point(6, 94)
        Me.CBPlanning.Name = "CBPlanning"
        Me.CBPlanning.Size = New System.Drawing.Size(151, 19)
        Me.CBPlanning.TabIndex = 516
        Me.CBPlanning.Text = "Planning Attività/Eventi"
        Me.CBPlanning.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(28, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Aggiungi Moduli"
        '
        'CBStatistiche
        '
        Me.CBStatistiche.AutoSize = True
        Me.CBStatistiche.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBStatistiche.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBStatistiche.ForeColor = System.Drawing.Color.Black
        Me.CBStatistiche.Location = New System.Drawing.Point(6, 67)
        Me.CBStatistiche.Name = "CBStatistiche"
        Me.CBStatistiche.Size = New System.Drawing.Size(135, 19)
        Me.CBStatistiche.TabIndex = 513
        Me.CBStatistiche.Text = "Statistiche di Vendita"
        Me.CBStatistiche.UseVisualStyleBackColor = True
        '
        'CBModuloVB
        '
        Me.CBModuloVB.AutoSize = True
        Me.CBModuloVB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBModuloVB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBModuloVB.ForeColor = System.Drawing.Color.Black
        Me.CBModuloVB.Location = New System.Drawing.Point(6, 40)
        Me.CBModuloVB.Name = "CBModuloVB"
        Me.CBModuloVB.Size = New System.Drawing.Size(115, 19)
        Me.CBModuloVB.TabIndex = 512
        Me.CBModuloVB.Text = "Vendita Al Banco"
        Me.CBModuloVB.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 17)
        Me.Label4.TabIndex = 517
        Me.Label4.Text = "CODICE DI ATTIVAZIONE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelezVersione
        '
        Me.lblSelezVersione.AutoSize = True
        Me.lblSelezVersione.BackColor = System.Drawing.Color.Transparent
        Me.lblSelezVersione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelezVersione.ForeColor = System.Drawing.Color.Black
        Me.lblSelezVersione.Location = New System.Drawing.Point(8, 35)
        Me.lblSelezVersione.Name = "lblSelezVersione"
        Me.lblSelezVersione.Size = New System.Drawing.Size(196, 17)
        Me.lblSelezVersione.TabIndex = 49
        Me.lblSelezVersione.Text = "Seleziona la versione da attivare"
        Me.lblSelezVersione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 17)
        Me.Label5.TabIndex = 516
        Me.Label5.Text = "CODICE LICENZA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCodAttivaLicenza
        '
        Me.txtCodAttivaLicenza.BackColor = System.Drawing.Color.White
        Me.txtCodAttivaLicenza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodAttivaLicenza.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCodAttivaLicenza.Location = New System.Drawing.Point(5, 146)
        Me.txtCodAttivaLicenza.Name = "txtCodAttivaLicenza"
        Me.txtCodAttivaLicenza.Size = New System.Drawing.Size(246, 25)
        Me.txtCodAttivaLicenza.TabIndex = 48
        Me.txtCodAttivaLicenza.TabStop = False
        Me.txtCodAttivaLicenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCodLicenza
        '
        Me.txtCodLicenza.BackColor = System.Drawing.SystemColors.Info
        Me.txtCodLicenza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodLicenza.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.txtCodLicenza.Location = New System.Drawing.Point(3, 102)
        Me.txtCodLicenza.Name = "txtCodLicenza"
        Me.txtCodLicenza.ReadOnly = True
        Me.txtCodLicenza.Size = New System.Drawing.Size(246, 25)
        Me.txtCodLicenza.TabIndex = 35
        Me.txtCodLicenza.TabStop = False
        Me.txtCodLicenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbVersioni
        '
        Me.cmbVersioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbVersioni.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmbVersioni.FormattingEnabled = True
        Me.cmbVersioni.Items.AddRange(New Object() {"Versione Enterprise", "Versione Full", "Versione Smart"})
        Me.cmbVersioni.Location = New System.Drawing.Point(4, 55)
        Me.cmbVersioni.Name = "cmbVersioni"
        Me.cmbVersioni.Size = New System.Drawing.Size(246, 25)
        Me.cmbVersioni.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.btnInfo)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(5, 333)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(455, 50)
        Me.Panel2.TabIndex = 515
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(6, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "info@supporto-licenze.example"
        '
        'btnInfo
        '
        Me.btnInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfo.ForeColor = System.Drawing.Color.White
        Me.btnInfo.Image = My.Resources.Resources.w10_white_info_32px
        Me.btnInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInfo.Location = New System.Drawing.Point(368, 4)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(77, 40)
        Me.btnInfo.TabIndex = 29
        Me.btnInfo.Text = "Info"
        Me.btnInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Contatti:"
        '
        'lblContabAttiva
        '
        Me.lblContabAttiva.AutoSize = True
        Me.lblContabAttiva.Location = New System.Drawing.Point(314, 82)
        Me.lblContabAttiva.Name = "lblContabAttiva"
        Me.lblContabAttiva.Size = New System.Drawing.Size(105, 13)
        Me.lblContabAttiva.TabIndex = 514
        Me.lblContabAttiva.Text = "Contabiità attivata:"
        '
        'Form_AttivaLicenzaAcquistata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(463, 388)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panVersioneAttivata)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_AttivaLicenzaAcquistata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attiva Licenza"
        Me.panVersioneAttivata.ResumeLayout(False)
        Me.panVersioneAttivata.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panVersioneAttivata As Panel
    Friend WithEvents lblVers As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents CBStatistiche As CheckBox
    Friend WithEvents CBModuloVB As CheckBox
    Friend WithEvents txtCodAttivaLicenza As TextBox
    Friend WithEvents txtCodLicenza As TextBox
    Friend WithEvents cmbVersioni As ComboBox
    Friend WithEvents lblInfoScadenza As Label
    Friend WithEvents CBPlanning As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents btnInfo As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lblSelezVersione As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnAttivaLicenza As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents CBContabilità As CheckBox
    Friend WithEvents lblModuliAttivi As Label
    Friend WithEvents lblCodiceAttivazione As Label
    Friend WithEvents lblContabAttiva As Label
End Class
