<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostaPagato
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpostaPagato))
        Me.lblMsg = New System.Windows.Forms.Label
        Me.opzDocSaldato = New System.Windows.Forms.CheckBox
        Me.dteDataPagamento = New System.Windows.Forms.DateTimePicker
        Me.lblDataPagamento = New System.Windows.Forms.Label
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox
        Me.lblAccreditoIn = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox
        Me.opzDataPagMultipli = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.opzRataSaldata = New System.Windows.Forms.CheckBox
        Me.panInfoStatoPagamRata = New System.Windows.Forms.Panel
        Me.lblInfoMsgSelMultipla = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.panStatoAssegni = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.dteDataversAssegni = New System.Windows.Forms.DateTimePicker
        Me.txtDataVersAssegno = New System.Windows.Forms.MaskedTextBox
        Me.chkAssegnoIncassato = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnConfermaPagato = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.panInfoStatoPagamRata.SuspendLayout()
        Me.panStatoAssegni.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Black
        Me.lblMsg.Location = New System.Drawing.Point(7, 4)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(329, 20)
        Me.lblMsg.TabIndex = 73
        Me.lblMsg.Text = "Impostare e confermare lo stato di pagamento "
        '
        'opzDocSaldato
        '
        Me.opzDocSaldato.AutoSize = True
        Me.opzDocSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDocSaldato.Enabled = False
        Me.opzDocSaldato.FlatAppearance.BorderSize = 2
        Me.opzDocSaldato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDocSaldato.Location = New System.Drawing.Point(625, 8)
        Me.opzDocSaldato.Name = "opzDocSaldato"
        Me.opzDocSaldato.Size = New System.Drawing.Size(127, 17)
        Me.opzDocSaldato.TabIndex = 80
        Me.opzDocSaldato.Text = "Documento saldato"
        Me.opzDocSaldato.UseVisualStyleBackColor = True
        '
        'dteDataPagamento
        '
        Me.dteDataPagamento.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataPagamento.Location = New System.Drawing.Point(6, 26)
        Me.dteDataPagamento.Name = "dteDataPagamento"
        Me.dteDataPagamento.Size = New System.Drawing.Size(122, 22)
        Me.dteDataPagamento.TabIndex = 70
        '
        'lblDataPagamento
        '
        Me.lblDataPagamento.AutoSize = True
        Me.lblDataPagamento.BackColor = System.Drawing.SystemColors.Info
        Me.lblDataPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataPagamento.Location = New System.Drawing.Point(3, 10)
        Me.lblDataPagamento.Name = "lblDataPagamento"
        Me.lblDataPagamento.Size = New System.Drawing.Size(92, 13)
        Me.lblDataPagamento.TabIndex = 75
        Me.lblDataPagamento.Text = "Data Pagamento"
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.BackColor = System.Drawing.Color.Yellow
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Cassa", "Banca", "Fuori Cassa\Storno Fattura"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(134, 26)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(166, 21)
        Me.cmbAccreditoIn.TabIndex = 77
        '
        'lblAccreditoIn
        '
        Me.lblAccreditoIn.AutoSize = True
        Me.lblAccreditoIn.BackColor = System.Drawing.SystemColors.Info
        Me.lblAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccreditoIn.Location = New System.Drawing.Point(140, 10)
        Me.lblAccreditoIn.Name = "lblAccreditoIn"
        Me.lblAccreditoIn.Size = New System.Drawing.Size(103, 13)
        Me.lblAccreditoIn.TabIndex = 78
        Me.lblAccreditoIn.Text = "Accredito In Conto"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cmbTipoPagamento)
        Me.Panel1.Controls.Add(Me.opzDataPagMultipli)
        Me.Panel1.Controls.Add(Me.dteDataPagamento)
        Me.Panel1.Controls.Add(Me.lblAccreditoIn)
        Me.Panel1.Controls.Add(Me.lblDataPagamento)
        Me.Panel1.Controls.Add(Me.cmbAccreditoIn)
        Me.Panel1.Location = New System.Drawing.Point(4, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(474, 80)
        Me.Panel1.TabIndex = 642
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(306, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 13)
        Me.Label11.TabIndex = 642
        Me.Label11.Text = "Tipo di pagamento"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(308, 26)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(146, 21)
        Me.cmbTipoPagamento.TabIndex = 641
        '
        'opzDataPagMultipli
        '
        Me.opzDataPagMultipli.AutoSize = True
        Me.opzDataPagMultipli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDataPagMultipli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDataPagMultipli.Location = New System.Drawing.Point(2, 58)
        Me.opzDataPagMultipli.Name = "opzDataPagMultipli"
        Me.opzDataPagMultipli.Size = New System.Drawing.Size(470, 17)
        Me.opzDataPagMultipli.TabIndex = 640
        Me.opzDataPagMultipli.TabStop = False
        Me.opzDataPagMultipli.Text = "Imposta data pagamento, accredito e tipo pagamento per tutti i pagamenti selezion" & _
            "ati"
        Me.opzDataPagMultipli.UseVisualStyleBackColor = True
        Me.opzDataPagMultipli.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(28, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 26)
        Me.Label16.TabIndex = 627
        Me.Label16.Text = "Stato Pagamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Scadenza"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opzRataSaldata
        '
        Me.opzRataSaldata.AutoSize = True
        Me.opzRataSaldata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRataSaldata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzRataSaldata.Location = New System.Drawing.Point(41, 55)
        Me.opzRataSaldata.Name = "opzRataSaldata"
        Me.opzRataSaldata.Size = New System.Drawing.Size(64, 17)
        Me.opzRataSaldata.TabIndex = 639
        Me.opzRataSaldata.TabStop = False
        Me.opzRataSaldata.Text = "Saldata"
        Me.opzRataSaldata.UseVisualStyleBackColor = True
        '
        'panInfoStatoPagamRata
        '
        Me.panInfoStatoPagamRata.BackColor = System.Drawing.Color.LightSalmon
        Me.panInfoStatoPagamRata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInfoStatoPagamRata.Controls.Add(Me.opzRataSaldata)
        Me.panInfoStatoPagamRata.Controls.Add(Me.Label16)
        Me.panInfoStatoPagamRata.Location = New System.Drawing.Point(478, 44)
        Me.panInfoStatoPagamRata.Name = "panInfoStatoPagamRata"
        Me.panInfoStatoPagamRata.Size = New System.Drawing.Size(147, 80)
        Me.panInfoStatoPagamRata.TabIndex = 641
        '
        'lblInfoMsgSelMultipla
        '
        Me.lblInfoMsgSelMultipla.BackColor = System.Drawing.SystemColors.Info
        Me.lblInfoMsgSelMultipla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoMsgSelMultipla.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblInfoMsgSelMultipla.Location = New System.Drawing.Point(3, 4)
        Me.lblInfoMsgSelMultipla.Name = "lblInfoMsgSelMultipla"
        Me.lblInfoMsgSelMultipla.Size = New System.Drawing.Size(514, 42)
        Me.lblInfoMsgSelMultipla.TabIndex = 74
        Me.lblInfoMsgSelMultipla.Text = "ATTENZIONE! Sono stati selezionati più pagamenti. Se non specificati, la data di " & _
            "pagamento verrà impostata uguale alla data di scadenza. L'accredito e il tipo di " & _
            "pagamento rimarranno invariati." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblInfoMsgSelMultipla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoMsgSelMultipla.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(4, 28)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(759, 10)
        Me.ProgressBar1.TabIndex = 532
        Me.ProgressBar1.Visible = False
        '
        'panStatoAssegni
        '
        Me.panStatoAssegni.BackColor = System.Drawing.Color.Transparent
        Me.panStatoAssegni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoAssegni.Controls.Add(Me.Label20)
        Me.panStatoAssegni.Controls.Add(Me.dteDataversAssegni)
        Me.panStatoAssegni.Controls.Add(Me.txtDataVersAssegno)
        Me.panStatoAssegni.Controls.Add(Me.chkAssegnoIncassato)
        Me.panStatoAssegni.Enabled = False
        Me.panStatoAssegni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panStatoAssegni.Location = New System.Drawing.Point(625, 44)
        Me.panStatoAssegni.Name = "panStatoAssegni"
        Me.panStatoAssegni.Size = New System.Drawing.Size(147, 80)
        Me.panStatoAssegni.TabIndex = 670
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(2, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(140, 13)
        Me.Label20.TabIndex = 670
        Me.Label20.Text = "Data versamento Assegno"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dteDataversAssegni
        '
        Me.dteDataversAssegni.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataversAssegni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataversAssegni.Location = New System.Drawing.Point(121, 26)
        Me.dteDataversAssegni.Name = "dteDataversAssegni"
        Me.dteDataversAssegni.Size = New System.Drawing.Size(17, 22)
        Me.dteDataversAssegni.TabIndex = 658
        Me.dteDataversAssegni.TabStop = False
        '
        'txtDataVersAssegno
        '
        Me.txtDataVersAssegno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVersAssegno.Location = New System.Drawing.Point(6, 26)
        Me.txtDataVersAssegno.Mask = "00/00/0000"
        Me.txtDataVersAssegno.Name = "txtDataVersAssegno"
        Me.txtDataVersAssegno.Size = New System.Drawing.Size(132, 22)
        Me.txtDataVersAssegno.TabIndex = 657
        Me.txtDataVersAssegno.ValidatingType = GetType(Date)
        '
        'chkAssegnoIncassato
        '
        Me.chkAssegnoIncassato.AutoSize = True
        Me.chkAssegnoIncassato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAssegnoIncassato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssegnoIncassato.Location = New System.Drawing.Point(6, 55)
        Me.chkAssegnoIncassato.Name = "chkAssegnoIncassato"
        Me.chkAssegnoIncassato.Size = New System.Drawing.Size(121, 17)
        Me.chkAssegnoIncassato.TabIndex = 640
        Me.chkAssegnoIncassato.TabStop = False
        Me.chkAssegnoIncassato.Text = "Assegno Incassato"
        Me.chkAssegnoIncassato.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.lblInfoMsgSelMultipla)
        Me.Panel4.Controls.Add(Me.btnAnnulla)
        Me.Panel4.Controls.Add(Me.btnConfermaPagato)
        Me.Panel4.Location = New System.Drawing.Point(5, 129)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(769, 50)
        Me.Panel4.TabIndex = 726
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
        Me.btnAnnulla.Location = New System.Drawing.Point(652, 5)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 539
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnConfermaPagato
        '
        Me.btnConfermaPagato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaPagato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaPagato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaPagato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaPagato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaPagato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaPagato.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaPagato.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConfermaPagato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaPagato.Location = New System.Drawing.Point(542, 5)
        Me.btnConfermaPagato.Name = "btnConfermaPagato"
        Me.btnConfermaPagato.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaPagato.TabIndex = 538
        Me.btnConfermaPagato.Text = "Conferma"
        Me.btnConfermaPagato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaPagato.UseVisualStyleBackColor = False
        '
        'frmImpostaPagato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(779, 183)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.panStatoAssegni)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.panInfoStatoPagamRata)
        Me.Controls.Add(Me.opzDocSaldato)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImpostaPagato"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imposta Stato Pagamento"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panInfoStatoPagamRata.ResumeLayout(False)
        Me.panInfoStatoPagamRata.PerformLayout()
        Me.panStatoAssegni.ResumeLayout(False)
        Me.panStatoAssegni.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents opzDocSaldato As System.Windows.Forms.CheckBox
    Friend WithEvents dteDataPagamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDataPagamento As System.Windows.Forms.Label
    Friend WithEvents cmbAccreditoIn As System.Windows.Forms.ComboBox
    Friend WithEvents lblAccreditoIn As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents opzRataSaldata As System.Windows.Forms.CheckBox
    Friend WithEvents panInfoStatoPagamRata As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblInfoMsgSelMultipla As System.Windows.Forms.Label
    Friend WithEvents opzDataPagMultipli As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents panStatoAssegni As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dteDataversAssegni As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataVersAssegno As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chkAssegnoIncassato As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnConfermaPagato As System.Windows.Forms.Button
End Class
