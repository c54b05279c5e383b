<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RettificaMultipla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RettificaMultipla))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbMagazzino = New System.Windows.Forms.ComboBox()
        Me.dteDataOperazione = New System.Windows.Forms.DateTimePicker()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNuovaQta = New System.Windows.Forms.TextBox()
        Me.lblArtSelezionati = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "Magazzino"
        '
        'cmbMagazzino
        '
        Me.cmbMagazzino.BackColor = System.Drawing.Color.Lavender
        Me.cmbMagazzino.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMagazzino.DisplayMember = "Magazzino"
        Me.cmbMagazzino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMagazzino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMagazzino.FormattingEnabled = True
        Me.cmbMagazzino.Location = New System.Drawing.Point(10, 129)
        Me.cmbMagazzino.Name = "cmbMagazzino"
        Me.cmbMagazzino.Size = New System.Drawing.Size(224, 21)
        Me.cmbMagazzino.TabIndex = 181
        Me.cmbMagazzino.ValueMember = "IDMagazzino"
        '
        'dteDataOperazione
        '
        Me.dteDataOperazione.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataOperazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperazione.Location = New System.Drawing.Point(9, 62)
        Me.dteDataOperazione.Name = "dteDataOperazione"
        Me.dteDataOperazione.Size = New System.Drawing.Size(126, 22)
        Me.dteDataOperazione.TabIndex = 183
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(7, 46)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(94, 13)
        Me.Label58.TabIndex = 184
        Me.Label58.Text = "Data Operazione"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(277, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 188
        Me.Label1.Text = "Nuova Giacenza"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtNuovaQta
        '
        Me.txtNuovaQta.AcceptsReturn = True
        Me.txtNuovaQta.AcceptsTab = True
        Me.txtNuovaQta.BackColor = System.Drawing.Color.LightYellow
        Me.txtNuovaQta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNuovaQta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNuovaQta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNuovaQta.Location = New System.Drawing.Point(274, 131)
        Me.txtNuovaQta.Name = "txtNuovaQta"
        Me.txtNuovaQta.Size = New System.Drawing.Size(97, 22)
        Me.txtNuovaQta.TabIndex = 187
        Me.txtNuovaQta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblArtSelezionati
        '
        Me.lblArtSelezionati.AutoSize = True
        Me.lblArtSelezionati.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtSelezionati.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblArtSelezionati.Location = New System.Drawing.Point(7, 9)
        Me.lblArtSelezionati.Name = "lblArtSelezionati"
        Me.lblArtSelezionati.Size = New System.Drawing.Size(141, 21)
        Me.lblArtSelezionati.TabIndex = 195
        Me.lblArtSelezionati.Text = "Articoli Selezionati:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.AliceBlue
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(358, 39)
        Me.Label3.TabIndex = 194
        Me.Label3.Text = "La rettifica della quantità crea un movimento di carico o scarico che porta all'ad" &
    "eguamento desiderato della giacenza." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(377, 39)
        Me.Label2.TabIndex = 196
        Me.Label2.Text = "Attualmente la rettifica multipla è possibile solo per gli articoli con tipologia" &
    " : Articoli di Magazzino"
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel9.Controls.Add(Me.btnAnnulla)
        Me.Panel9.Controls.Add(Me.btnConferma)
        Me.Panel9.Location = New System.Drawing.Point(3, 257)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(387, 49)
        Me.Panel9.TabIndex = 684
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = My.Resources.Resources.w10_return_32px
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(273, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 583
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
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
        Me.btnConferma.Location = New System.Drawing.Point(3, 4)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 503
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'RettificaMultipla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(393, 312)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblArtSelezionati)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNuovaQta)
        Me.Controls.Add(Me.dteDataOperazione)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbMagazzino)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RettificaMultipla"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rettifica Giacenza"
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As Label
    Friend WithEvents cmbMagazzino As ComboBox
    Friend WithEvents dteDataOperazione As DateTimePicker
    Friend WithEvents Label58 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNuovaQta As TextBox
    Friend WithEvents lblArtSelezionati As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnConferma As Button
End Class
