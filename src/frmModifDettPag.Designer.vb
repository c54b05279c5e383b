<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModifDettPag
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo per la pulitura della lista dei componenti.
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
        Me.lblTipoPagamento = New System.Windows.Forms.Label()
        Me.lblTotali = New System.Windows.Forms.Label()
        Me.lbl_DataRata = New System.Windows.Forms.Label()
        Me.dteDataRata = New System.Windows.Forms.DateTimePicker()
        Me.lbl_ImportoRata = New System.Windows.Forms.Label()
        Me.txtImportoRata = New System.Windows.Forms.TextBox()
        Me.lbl_TipoPagamento = New System.Windows.Forms.Label()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.lbl_AccreditoIn = New System.Windows.Forms.Label()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.lbl_DataPagamento = New System.Windows.Forms.Label()
        Me.dteDataPagamento = New System.Windows.Forms.DateTimePicker()
        Me.lbl_Note = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.chkSaldato = New System.Windows.Forms.CheckBox()
        Me.chkAssegnoIncassato = New System.Windows.Forms.CheckBox()
        Me.btnConfermaPagato = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTipoPagamento
        '
        Me.lblTipoPagamento.Location = New System.Drawing.Point(8, 8)
        Me.lblTipoPagamento.Name = "lblTipoPagamento"
        Me.lblTipoPagamento.AutoSize = True
        Me.lblTipoPagamento.Text = "Scadenza"
        Me.lblTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        '
        'lblTotali
        '
        Me.lblTotali.Location = New System.Drawing.Point(8, 34)
        Me.lblTotali.Name = "lblTotali"
        Me.lblTotali.AutoSize = True
        Me.lblTotali.Text = ""
        '
        'lbl_DataRata
        '
        Me.lbl_DataRata.Location = New System.Drawing.Point(8, 64)
        Me.lbl_DataRata.Name = "lbl_DataRata"
        Me.lbl_DataRata.AutoSize = True
        Me.lbl_DataRata.Text = "Data scadenza"
        '
        'dteDataRata
        '
        Me.dteDataRata.Location = New System.Drawing.Point(120, 60)
        Me.dteDataRata.Name = "dteDataRata"
        Me.dteDataRata.Size = New System.Drawing.Size(220, 20)
        Me.dteDataRata.TabIndex = 0
        Me.dteDataRata.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'lbl_ImportoRata
        '
        Me.lbl_ImportoRata.Location = New System.Drawing.Point(8, 94)
        Me.lbl_ImportoRata.Name = "lbl_ImportoRata"
        Me.lbl_ImportoRata.AutoSize = True
        Me.lbl_ImportoRata.Text = "Importo"
        '
        'txtImportoRata
        '
        Me.txtImportoRata.Location = New System.Drawing.Point(120, 90)
        Me.txtImportoRata.Name = "txtImportoRata"
        Me.txtImportoRata.Size = New System.Drawing.Size(220, 20)
        Me.txtImportoRata.TabIndex = 1
        '
        'lbl_TipoPagamento
        '
        Me.lbl_TipoPagamento.Location = New System.Drawing.Point(8, 124)
        Me.lbl_TipoPagamento.Name = "lbl_TipoPagamento"
        Me.lbl_TipoPagamento.AutoSize = True
        Me.lbl_TipoPagamento.Text = "Tipo pagamento"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(120, 120)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(220, 20)
        Me.cmbTipoPagamento.TabIndex = 2
        '
        'lbl_AccreditoIn
        '
        Me.lbl_AccreditoIn.Location = New System.Drawing.Point(8, 154)
        Me.lbl_AccreditoIn.Name = "lbl_AccreditoIn"
        Me.lbl_AccreditoIn.AutoSize = True
        Me.lbl_AccreditoIn.Text = "Accredito in"
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(120, 150)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(220, 20)
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Cassa", "Banca"})
        Me.cmbAccreditoIn.TabIndex = 3
        '
        'lbl_DataPagamento
        '
        Me.lbl_DataPagamento.Location = New System.Drawing.Point(8, 184)
        Me.lbl_DataPagamento.Name = "lbl_DataPagamento"
        Me.lbl_DataPagamento.AutoSize = True
        Me.lbl_DataPagamento.Text = "Data pagamento"
        '
        'dteDataPagamento
        '
        Me.dteDataPagamento.Location = New System.Drawing.Point(120, 180)
        Me.dteDataPagamento.Name = "dteDataPagamento"
        Me.dteDataPagamento.Size = New System.Drawing.Size(220, 20)
        Me.dteDataPagamento.TabIndex = 4
        Me.dteDataPagamento.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDataPagamento.ShowCheckBox = True
        '
        'lbl_Note
        '
        Me.lbl_Note.Location = New System.Drawing.Point(8, 214)
        Me.lbl_Note.Name = "lbl_Note"
        Me.lbl_Note.AutoSize = True
        Me.lbl_Note.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(120, 210)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(220, 20)
        Me.txtNote.TabIndex = 5
        '
        'chkSaldato
        '
        Me.chkSaldato.Location = New System.Drawing.Point(120, 242)
        Me.chkSaldato.Name = "chkSaldato"
        Me.chkSaldato.AutoSize = True
        Me.chkSaldato.Text = "Saldato"
        '
        'chkAssegnoIncassato
        '
        Me.chkAssegnoIncassato.Location = New System.Drawing.Point(200, 242)
        Me.chkAssegnoIncassato.Name = "chkAssegnoIncassato"
        Me.chkAssegnoIncassato.AutoSize = True
        Me.chkAssegnoIncassato.Text = "Assegno incassato"
        '
        'btnConfermaPagato
        '
        Me.btnConfermaPagato.Location = New System.Drawing.Point(160, 270)
        Me.btnConfermaPagato.Name = "btnConfermaPagato"
        Me.btnConfermaPagato.Size = New System.Drawing.Size(88, 28)
        Me.btnConfermaPagato.UseVisualStyleBackColor = True
        Me.btnConfermaPagato.TabIndex = 10
        Me.btnConfermaPagato.Text = "Conferma"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Location = New System.Drawing.Point(252, 270)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 28)
        Me.btnAnnulla.UseVisualStyleBackColor = True
        Me.btnAnnulla.TabIndex = 11
        Me.btnAnnulla.Text = "Annulla"
        '
        'frmModifDettPag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 306)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnConfermaPagato)
        Me.Controls.Add(Me.chkAssegnoIncassato)
        Me.Controls.Add(Me.chkSaldato)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.lbl_Note)
        Me.Controls.Add(Me.dteDataPagamento)
        Me.Controls.Add(Me.lbl_DataPagamento)
        Me.Controls.Add(Me.cmbAccreditoIn)
        Me.Controls.Add(Me.lbl_AccreditoIn)
        Me.Controls.Add(Me.cmbTipoPagamento)
        Me.Controls.Add(Me.lbl_TipoPagamento)
        Me.Controls.Add(Me.txtImportoRata)
        Me.Controls.Add(Me.lbl_ImportoRata)
        Me.Controls.Add(Me.dteDataRata)
        Me.Controls.Add(Me.lbl_DataRata)
        Me.Controls.Add(Me.lblTotali)
        Me.Controls.Add(Me.lblTipoPagamento)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModifDettPag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagamento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTipoPagamento As System.Windows.Forms.Label
    Friend WithEvents lblTotali As System.Windows.Forms.Label
    Friend WithEvents lbl_DataRata As System.Windows.Forms.Label
    Friend WithEvents dteDataRata As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_ImportoRata As System.Windows.Forms.Label
    Friend WithEvents txtImportoRata As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TipoPagamento As System.Windows.Forms.Label
    Friend WithEvents cmbTipoPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_AccreditoIn As System.Windows.Forms.Label
    Friend WithEvents cmbAccreditoIn As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_DataPagamento As System.Windows.Forms.Label
    Friend WithEvents dteDataPagamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Note As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents chkSaldato As System.Windows.Forms.CheckBox
    Friend WithEvents chkAssegnoIncassato As System.Windows.Forms.CheckBox
    Friend WithEvents btnConfermaPagato As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
End Class
