<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSincronizzaWMS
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnAvvia = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.lblTotRecAnagrProprietari = New System.Windows.Forms.Label()
        Me.lblSyncAnagrProprietari_completato = New System.Windows.Forms.Label()
        Me.PrgBar_TabelleAnagProprietari = New System.Windows.Forms.ProgressBar()
        Me.lblSyncAnagrReferenze_completato = New System.Windows.Forms.Label()
        Me.PrgBar_TabelleAnagReferenze = New System.Windows.Forms.ProgressBar()
        Me.lblInfoCaricamento = New System.Windows.Forms.Label()
        Me.lblInvioRicezDati_AnagrProprietario = New System.Windows.Forms.Label()
        Me.lblTotRecAnagrReferenze = New System.Windows.Forms.Label()
        Me.lblInvioRicezDati_AnagrReferenze = New System.Windows.Forms.Label()
        Me.Thread_AnagrReferenze = New System.ComponentModel.BackgroundWorker()
        Me.Thread_AnagrProprietari = New System.ComponentModel.BackgroundWorker()
        Me.Panel4.SuspendLayout
        Me.SuspendLayout
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.Panel4.Controls.Add(Me.btnAvvia)
        Me.Panel4.Controls.Add(Me.btnChiudi)
        Me.Panel4.Location = New System.Drawing.Point(2, 240)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(593, 44)
        Me.Panel4.TabIndex = 854
        '
        'btnAvvia
        '
        Me.btnAvvia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btnAvvia.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAvvia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAvvia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAvvia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAvvia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnAvvia.ForeColor = System.Drawing.Color.Black
        Me.btnAvvia.Image = Global.GalsaNor.My.Resources.Resources.w10_synchronize_32px
        Me.btnAvvia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAvvia.Location = New System.Drawing.Point(5, 2)
        Me.btnAvvia.Name = "btnAvvia"
        Me.btnAvvia.Size = New System.Drawing.Size(130, 40)
        Me.btnAvvia.TabIndex = 757
        Me.btnAvvia.TabStop = false
        Me.btnAvvia.Text = "Sincronizza dati"
        Me.btnAvvia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAvvia.UseVisualStyleBackColor = false
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(476, 2)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 756
        Me.btnChiudi.TabStop = false
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = false
        '
        'lblTotRecAnagrProprietari
        '
        Me.lblTotRecAnagrProprietari.AutoSize = true
        Me.lblTotRecAnagrProprietari.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.lblTotRecAnagrProprietari.Location = New System.Drawing.Point(12, 178)
        Me.lblTotRecAnagrProprietari.Name = "lblTotRecAnagrProprietari"
        Me.lblTotRecAnagrProprietari.Size = New System.Drawing.Size(58, 13)
        Me.lblTotRecAnagrProprietari.TabIndex = 858
        Me.lblTotRecAnagrProprietari.Text = "N°Record:"
        '
        'lblSyncAnagrProprietari_completato
        '
        Me.lblSyncAnagrProprietari_completato.AutoSize = true
        Me.lblSyncAnagrProprietari_completato.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSyncAnagrProprietari_completato.ForeColor = System.Drawing.Color.Green
        Me.lblSyncAnagrProprietari_completato.Location = New System.Drawing.Point(501, 143)
        Me.lblSyncAnagrProprietari_completato.Name = "lblSyncAnagrProprietari_completato"
        Me.lblSyncAnagrProprietari_completato.Size = New System.Drawing.Size(76, 15)
        Me.lblSyncAnagrProprietari_completato.TabIndex = 857
        Me.lblSyncAnagrProprietari_completato.Text = "Completato!"
        Me.lblSyncAnagrProprietari_completato.Visible = false
        '
        'PrgBar_TabelleAnagProprietari
        '
        Me.PrgBar_TabelleAnagProprietari.ForeColor = System.Drawing.Color.Black
        Me.PrgBar_TabelleAnagProprietari.Location = New System.Drawing.Point(12, 161)
        Me.PrgBar_TabelleAnagProprietari.Name = "PrgBar_TabelleAnagProprietari"
        Me.PrgBar_TabelleAnagProprietari.Size = New System.Drawing.Size(570, 14)
        Me.PrgBar_TabelleAnagProprietari.TabIndex = 856
        '
        'lblSyncAnagrReferenze_completato
        '
        Me.lblSyncAnagrReferenze_completato.AutoSize = true
        Me.lblSyncAnagrReferenze_completato.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSyncAnagrReferenze_completato.ForeColor = System.Drawing.Color.Green
        Me.lblSyncAnagrReferenze_completato.Location = New System.Drawing.Point(501, 64)
        Me.lblSyncAnagrReferenze_completato.Name = "lblSyncAnagrReferenze_completato"
        Me.lblSyncAnagrReferenze_completato.Size = New System.Drawing.Size(76, 15)
        Me.lblSyncAnagrReferenze_completato.TabIndex = 861
        Me.lblSyncAnagrReferenze_completato.Text = "Completato!"
        Me.lblSyncAnagrReferenze_completato.Visible = false
        '
        'PrgBar_TabelleAnagReferenze
        '
        Me.PrgBar_TabelleAnagReferenze.ForeColor = System.Drawing.Color.Black
        Me.PrgBar_TabelleAnagReferenze.Location = New System.Drawing.Point(12, 82)
        Me.PrgBar_TabelleAnagReferenze.Name = "PrgBar_TabelleAnagReferenze"
        Me.PrgBar_TabelleAnagReferenze.Size = New System.Drawing.Size(570, 13)
        Me.PrgBar_TabelleAnagReferenze.TabIndex = 860
        '
        'lblInfoCaricamento
        '
        Me.lblInfoCaricamento.AutoSize = true
        Me.lblInfoCaricamento.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInfoCaricamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.lblInfoCaricamento.Location = New System.Drawing.Point(176, 6)
        Me.lblInfoCaricamento.Name = "lblInfoCaricamento"
        Me.lblInfoCaricamento.Size = New System.Drawing.Size(244, 25)
        Me.lblInfoCaricamento.TabIndex = 863
        Me.lblInfoCaricamento.Text = "Sincronizzazione dati WMS"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblInvioRicezDati_AnagrProprietario
        '
        Me.lblInvioRicezDati_AnagrProprietario.AutoSize = true
        Me.lblInvioRicezDati_AnagrProprietario.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInvioRicezDati_AnagrProprietario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.lblInvioRicezDati_AnagrProprietario.Location = New System.Drawing.Point(12, 142)
        Me.lblInvioRicezDati_AnagrProprietario.Name = "lblInvioRicezDati_AnagrProprietario"
        Me.lblInvioRicezDati_AnagrProprietario.Size = New System.Drawing.Size(362, 17)
        Me.lblInvioRicezDati_AnagrProprietario.TabIndex = 864
        Me.lblInvioRicezDati_AnagrProprietario.Text = "Tabella  ANAGRAFICA_PROPRIETARI (Invio e modifica dati):"
        '
        'lblTotRecAnagrReferenze
        '
        Me.lblTotRecAnagrReferenze.AutoSize = true
        Me.lblTotRecAnagrReferenze.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.lblTotRecAnagrReferenze.Location = New System.Drawing.Point(12, 98)
        Me.lblTotRecAnagrReferenze.Name = "lblTotRecAnagrReferenze"
        Me.lblTotRecAnagrReferenze.Size = New System.Drawing.Size(58, 13)
        Me.lblTotRecAnagrReferenze.TabIndex = 865
        Me.lblTotRecAnagrReferenze.Text = "N°Record:"
        '
        'lblInvioRicezDati_AnagrReferenze
        '
        Me.lblInvioRicezDati_AnagrReferenze.AutoSize = true
        Me.lblInvioRicezDati_AnagrReferenze.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInvioRicezDati_AnagrReferenze.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44,Byte),Integer), CType(CType(149,Byte),Integer), CType(CType(207,Byte),Integer))
        Me.lblInvioRicezDati_AnagrReferenze.Location = New System.Drawing.Point(12, 64)
        Me.lblInvioRicezDati_AnagrReferenze.Name = "lblInvioRicezDati_AnagrReferenze"
        Me.lblInvioRicezDati_AnagrReferenze.Size = New System.Drawing.Size(351, 17)
        Me.lblInvioRicezDati_AnagrReferenze.TabIndex = 866
        Me.lblInvioRicezDati_AnagrReferenze.Text = "Tabella  ANAGRAFICA_REFERENZE (Invio e modifica dati):"
        '
        'Thread_AnagrReferenze
        '
        Me.Thread_AnagrReferenze.WorkerReportsProgress = true
        Me.Thread_AnagrReferenze.WorkerSupportsCancellation = true
        '
        'Thread_AnagrProprietari
        '
        Me.Thread_AnagrProprietari.WorkerReportsProgress = true
        Me.Thread_AnagrProprietari.WorkerSupportsCancellation = true
        '
        'frmSincronizzaWMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(598, 286)
        Me.Controls.Add(Me.lblInvioRicezDati_AnagrReferenze)
        Me.Controls.Add(Me.lblTotRecAnagrReferenze)
        Me.Controls.Add(Me.lblInvioRicezDati_AnagrProprietario)
        Me.Controls.Add(Me.lblInfoCaricamento)
        Me.Controls.Add(Me.lblSyncAnagrReferenze_completato)
        Me.Controls.Add(Me.PrgBar_TabelleAnagReferenze)
        Me.Controls.Add(Me.lblTotRecAnagrProprietari)
        Me.Controls.Add(Me.lblSyncAnagrProprietari_completato)
        Me.Controls.Add(Me.PrgBar_TabelleAnagProprietari)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmSincronizzaWMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sincronizzazione Dati"
        Me.Panel4.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents lblTotRecAnagrProprietari As System.Windows.Forms.Label
    Friend WithEvents lblSyncAnagrProprietari_completato As System.Windows.Forms.Label
    Friend WithEvents PrgBar_TabelleAnagProprietari As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSyncAnagrReferenze_completato As System.Windows.Forms.Label
    Friend WithEvents PrgBar_TabelleAnagReferenze As System.Windows.Forms.ProgressBar
    Friend WithEvents lblInfoCaricamento As System.Windows.Forms.Label
    Friend WithEvents lblInvioRicezDati_AnagrProprietario As System.Windows.Forms.Label
    Friend WithEvents lblTotRecAnagrReferenze As System.Windows.Forms.Label
    Friend WithEvents lblInvioRicezDati_AnagrReferenze As System.Windows.Forms.Label
    Friend WithEvents btnAvvia As System.Windows.Forms.Button
    Friend WithEvents Thread_AnagrReferenze As System.ComponentModel.BackgroundWorker
    Friend WithEvents Thread_AnagrProprietari As System.ComponentModel.BackgroundWorker
End Class
