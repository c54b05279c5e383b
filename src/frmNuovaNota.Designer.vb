<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuovaNota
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuovaNota))
        Me.panInsert = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dteDataAvvisoPromemoria = New System.Windows.Forms.DateTimePicker()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTotSaldato = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTotDaSaldare = New System.Windows.Forms.TextBox()
        Me.dteDataOperazione = New System.Windows.Forms.DateTimePicker()
        Me.lblPrzVenIvaCompr = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnRegistraNota = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtIDAnagrafica = New System.Windows.Forms.TextBox()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.panInsert.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panInsert
        '
        Me.panInsert.BackColor = System.Drawing.SystemColors.ControlLight
        Me.panInsert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInsert.Controls.Add(Me.Label11)
        Me.panInsert.Controls.Add(Me.dteDataAvvisoPromemoria)
        Me.panInsert.Controls.Add(Me.txtDescrizione)
        Me.panInsert.Controls.Add(Me.Label7)
        Me.panInsert.Controls.Add(Me.txtTotSaldato)
        Me.panInsert.Controls.Add(Me.Label6)
        Me.panInsert.Controls.Add(Me.Label8)
        Me.panInsert.Controls.Add(Me.txtTotDaSaldare)
        Me.panInsert.Controls.Add(Me.dteDataOperazione)
        Me.panInsert.Controls.Add(Me.lblPrzVenIvaCompr)
        Me.panInsert.Location = New System.Drawing.Point(6, 61)
        Me.panInsert.Name = "panInsert"
        Me.panInsert.Size = New System.Drawing.Size(476, 182)
        Me.panInsert.TabIndex = 554
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(120, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 735
        Me.Label11.Text = "Data notifica"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteDataAvvisoPromemoria
        '
        Me.dteDataAvvisoPromemoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataAvvisoPromemoria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataAvvisoPromemoria.Location = New System.Drawing.Point(118, 138)
        Me.dteDataAvvisoPromemoria.Name = "dteDataAvvisoPromemoria"
        Me.dteDataAvvisoPromemoria.Size = New System.Drawing.Size(102, 22)
        Me.dteDataAvvisoPromemoria.TabIndex = 4
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(7, 21)
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(461, 92)
        Me.txtDescrizione.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(386, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 552
        Me.Label7.Text = "Saldato"
        '
        'txtTotSaldato
        '
        Me.txtTotSaldato.AcceptsReturn = True
        Me.txtTotSaldato.AcceptsTab = True
        Me.txtTotSaldato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotSaldato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotSaldato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTotSaldato.Location = New System.Drawing.Point(362, 138)
        Me.txtTotSaldato.Name = "txtTotSaldato"
        Me.txtTotSaldato.Size = New System.Drawing.Size(94, 22)
        Me.txtTotSaldato.TabIndex = 6
        Me.txtTotSaldato.Text = "0,00"
        Me.txtTotSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 497
        Me.Label6.Text = "Descrizione"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(10, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 551
        Me.Label8.Text = "Data Registraz."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTotDaSaldare
        '
        Me.txtTotDaSaldare.AcceptsReturn = True
        Me.txtTotDaSaldare.AcceptsTab = True
        Me.txtTotDaSaldare.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotDaSaldare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotDaSaldare.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotDaSaldare.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTotDaSaldare.Location = New System.Drawing.Point(256, 138)
        Me.txtTotDaSaldare.Name = "txtTotDaSaldare"
        Me.txtTotDaSaldare.Size = New System.Drawing.Size(94, 22)
        Me.txtTotDaSaldare.TabIndex = 5
        Me.txtTotDaSaldare.Text = "0,00"
        Me.txtTotDaSaldare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dteDataOperazione
        '
        Me.dteDataOperazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataOperazione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataOperazione.Location = New System.Drawing.Point(10, 137)
        Me.dteDataOperazione.Name = "dteDataOperazione"
        Me.dteDataOperazione.Size = New System.Drawing.Size(102, 22)
        Me.dteDataOperazione.TabIndex = 3
        '
        'lblPrzVenIvaCompr
        '
        Me.lblPrzVenIvaCompr.AutoSize = True
        Me.lblPrzVenIvaCompr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPrzVenIvaCompr.Location = New System.Drawing.Point(272, 120)
        Me.lblPrzVenIvaCompr.Name = "lblPrzVenIvaCompr"
        Me.lblPrzVenIvaCompr.Size = New System.Drawing.Size(62, 13)
        Me.lblPrzVenIvaCompr.TabIndex = 550
        Me.lblPrzVenIvaCompr.Text = "Da Saldare"
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Cancel_Button)
        Me.Panel6.Controls.Add(Me.btnRegistraNota)
        Me.Panel6.Location = New System.Drawing.Point(6, 248)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(476, 41)
        Me.Panel6.TabIndex = 1005
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.w10_return_22px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(380, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(90, 30)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "Annulla"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnRegistraNota
        '
        Me.btnRegistraNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegistraNota.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegistraNota.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegistraNota.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegistraNota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegistraNota.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistraNota.ForeColor = System.Drawing.Color.Black
        Me.btnRegistraNota.Image = My.Resources.Resources.w10_save_22px
        Me.btnRegistraNota.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegistraNota.Location = New System.Drawing.Point(290, 4)
        Me.btnRegistraNota.Name = "btnRegistraNota"
        Me.btnRegistraNota.Size = New System.Drawing.Size(90, 30)
        Me.btnRegistraNota.TabIndex = 7
        Me.btnRegistraNota.Text = "Salva"
        Me.btnRegistraNota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRegistraNota.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Panel1.Controls.Add(Me.txtIDAnagrafica)
        Me.Panel1.Controls.Add(Me.btnClienti)
        Me.Panel1.Controls.Add(Me.txtCercaXNominativo)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 49)
        Me.Panel1.TabIndex = 1
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(418, 22)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 719
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(7, 5)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(66, 13)
        Me.Label74.TabIndex = 717
        Me.Label74.Text = "Nominativo"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDAnagrafica
        '
        Me.txtIDAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDAnagrafica.Location = New System.Drawing.Point(87, 1)
        Me.txtIDAnagrafica.Name = "txtIDAnagrafica"
        Me.txtIDAnagrafica.Size = New System.Drawing.Size(26, 22)
        Me.txtIDAnagrafica.TabIndex = 714
        Me.txtIDAnagrafica.TabStop = False
        Me.txtIDAnagrafica.Visible = False
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(441, 16)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 716
        Me.btnClienti.TabStop = False
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(7, 22)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(430, 22)
        Me.txtCercaXNominativo.TabIndex = 1
        '
        'frmNuovaNota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(487, 293)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.panInsert)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNuovaNota"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuova registrazione"
        Me.panInsert.ResumeLayout(False)
        Me.panInsert.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panInsert As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents dteDataAvvisoPromemoria As DateTimePicker
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtTotSaldato As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtTotDaSaldare As TextBox
    Friend WithEvents dteDataOperazione As DateTimePicker
    Friend WithEvents lblPrzVenIvaCompr As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents btnRegistraNota As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnApriDlgAnagrafica As Button
    Friend WithEvents Label74 As Label
    Friend WithEvents txtIDAnagrafica As TextBox
    Friend WithEvents btnClienti As Button
    Friend WithEvents txtCercaXNominativo As TextBox
End Class
