<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsertUpdateAppunt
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
        Me.lblDal = New System.Windows.Forms.Label()
        Me.dtePrimaData = New System.Windows.Forms.DateTimePicker()
        Me.lblAl = New System.Windows.Forms.Label()
        Me.dteUltimaData = New System.Windows.Forms.DateTimePicker()
        Me.lblOraInizio = New System.Windows.Forms.Label()
        Me.cmbOraInizio = New System.Windows.Forms.ComboBox()
        Me.lblOraFine = New System.Windows.Forms.Label()
        Me.cmbOraFine = New System.Windows.Forms.ComboBox()
        Me.lblAttività = New System.Windows.Forms.Label()
        Me.cmbAttivitàEvento = New System.Windows.Forms.ComboBox()
        Me.lblRisorsa = New System.Windows.Forms.Label()
        Me.cmbRisorsa = New System.Windows.Forms.ComboBox()
        Me.lblDescr = New System.Windows.Forms.Label()
        Me.txtDescrAttivitàEvento = New System.Windows.Forms.TextBox()
        Me.btnRegistra = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDal
        '
        Me.lblDal.Location = New System.Drawing.Point(8, 12)
        Me.lblDal.Name = "lblDal"
        Me.lblDal.AutoSize = True
        Me.lblDal.Text = "Dal"
        '
        'dtePrimaData
        '
        Me.dtePrimaData.Location = New System.Drawing.Point(100, 8)
        Me.dtePrimaData.Name = "dtePrimaData"
        Me.dtePrimaData.Size = New System.Drawing.Size(110, 20)
        Me.dtePrimaData.TabIndex = 0
        Me.dtePrimaData.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'lblAl
        '
        Me.lblAl.Location = New System.Drawing.Point(220, 12)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.AutoSize = True
        Me.lblAl.Text = "Al"
        '
        'dteUltimaData
        '
        Me.dteUltimaData.Location = New System.Drawing.Point(250, 8)
        Me.dteUltimaData.Name = "dteUltimaData"
        Me.dteUltimaData.Size = New System.Drawing.Size(110, 20)
        Me.dteUltimaData.TabIndex = 1
        Me.dteUltimaData.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'lblOraInizio
        '
        Me.lblOraInizio.Location = New System.Drawing.Point(8, 42)
        Me.lblOraInizio.Name = "lblOraInizio"
        Me.lblOraInizio.AutoSize = True
        Me.lblOraInizio.Text = "Ora inizio"
        '
        'cmbOraInizio
        '
        Me.cmbOraInizio.Location = New System.Drawing.Point(100, 38)
        Me.cmbOraInizio.Name = "cmbOraInizio"
        Me.cmbOraInizio.Size = New System.Drawing.Size(80, 21)
        Me.cmbOraInizio.Items.AddRange(New Object() {"00:00", "00:30", "01:00", "01:30", "02:00", "02:30", "03:00", "03:30", "04:00", "04:30", "05:00", "05:30", "06:00", "06:30", "07:00", "07:30", "08:00", "08:30", "09:00", "09:30", "10:00", "10:30", "11:00", "11:30", "12:00", "12:30", "13:00", "13:30", "14:00", "14:30", "15:00", "15:30", "16:00", "16:30", "17:00", "17:30", "18:00", "18:30", "19:00", "19:30", "20:00", "20:30", "21:00", "21:30", "22:00", "22:30", "23:00", "23:30"})
        Me.cmbOraInizio.TabIndex = 2
        '
        'lblOraFine
        '
        Me.lblOraFine.Location = New System.Drawing.Point(220, 42)
        Me.lblOraFine.Name = "lblOraFine"
        Me.lblOraFine.AutoSize = True
        Me.lblOraFine.Text = "Ora fine"
        '
        'cmbOraFine
        '
        Me.cmbOraFine.Location = New System.Drawing.Point(280, 38)
        Me.cmbOraFine.Name = "cmbOraFine"
        Me.cmbOraFine.Size = New System.Drawing.Size(80, 21)
        Me.cmbOraFine.Items.AddRange(New Object() {"00:00", "00:30", "01:00", "01:30", "02:00", "02:30", "03:00", "03:30", "04:00", "04:30", "05:00", "05:30", "06:00", "06:30", "07:00", "07:30", "08:00", "08:30", "09:00", "09:30", "10:00", "10:30", "11:00", "11:30", "12:00", "12:30", "13:00", "13:30", "14:00", "14:30", "15:00", "15:30", "16:00", "16:30", "17:00", "17:30", "18:00", "18:30", "19:00", "19:30", "20:00", "20:30", "21:00", "21:30", "22:00", "22:30", "23:00", "23:30"})
        Me.cmbOraFine.TabIndex = 3
        '
        'lblAttività
        '
        Me.lblAttività.Location = New System.Drawing.Point(8, 72)
        Me.lblAttività.Name = "lblAttività"
        Me.lblAttività.AutoSize = True
        Me.lblAttività.Text = "Attività / Luogo"
        '
        'cmbAttivitàEvento
        '
        Me.cmbAttivitàEvento.Location = New System.Drawing.Point(100, 68)
        Me.cmbAttivitàEvento.Name = "cmbAttivitàEvento"
        Me.cmbAttivitàEvento.Size = New System.Drawing.Size(260, 21)
        Me.cmbAttivitàEvento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttivitàEvento.TabIndex = 4
        '
        'lblRisorsa
        '
        Me.lblRisorsa.Location = New System.Drawing.Point(8, 102)
        Me.lblRisorsa.Name = "lblRisorsa"
        Me.lblRisorsa.AutoSize = True
        Me.lblRisorsa.Text = "Risorsa"
        '
        'cmbRisorsa
        '
        Me.cmbRisorsa.Location = New System.Drawing.Point(100, 98)
        Me.cmbRisorsa.Name = "cmbRisorsa"
        Me.cmbRisorsa.Size = New System.Drawing.Size(260, 21)
        Me.cmbRisorsa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRisorsa.TabIndex = 5
        '
        'lblDescr
        '
        Me.lblDescr.Location = New System.Drawing.Point(8, 132)
        Me.lblDescr.Name = "lblDescr"
        Me.lblDescr.AutoSize = True
        Me.lblDescr.Text = "Descrizione"
        '
        'txtDescrAttivitàEvento
        '
        Me.txtDescrAttivitàEvento.Location = New System.Drawing.Point(100, 128)
        Me.txtDescrAttivitàEvento.Name = "txtDescrAttivitàEvento"
        Me.txtDescrAttivitàEvento.Size = New System.Drawing.Size(260, 60)
        Me.txtDescrAttivitàEvento.TabIndex = 6
        Me.txtDescrAttivitàEvento.Multiline = True
        Me.txtDescrAttivitàEvento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'btnRegistra
        '
        Me.btnRegistra.Location = New System.Drawing.Point(180, 198)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(88, 28)
        Me.btnRegistra.UseVisualStyleBackColor = True
        Me.btnRegistra.TabIndex = 7
        Me.btnRegistra.Text = "Registra"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Location = New System.Drawing.Point(272, 198)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 28)
        Me.btnAnnulla.UseVisualStyleBackColor = True
        Me.btnAnnulla.TabIndex = 8
        Me.btnAnnulla.Text = "Annulla"
        '
        'frmInsertUpdateAppunt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 234)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnRegistra)
        Me.Controls.Add(Me.txtDescrAttivitàEvento)
        Me.Controls.Add(Me.lblDescr)
        Me.Controls.Add(Me.cmbRisorsa)
        Me.Controls.Add(Me.lblRisorsa)
        Me.Controls.Add(Me.cmbAttivitàEvento)
        Me.Controls.Add(Me.lblAttività)
        Me.Controls.Add(Me.cmbOraFine)
        Me.Controls.Add(Me.lblOraFine)
        Me.Controls.Add(Me.cmbOraInizio)
        Me.Controls.Add(Me.lblOraInizio)
        Me.Controls.Add(Me.dteUltimaData)
        Me.Controls.Add(Me.lblAl)
        Me.Controls.Add(Me.dtePrimaData)
        Me.Controls.Add(Me.lblDal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsertUpdateAppunt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appuntamento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblDal As System.Windows.Forms.Label
    Friend WithEvents dtePrimaData As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents dteUltimaData As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOraInizio As System.Windows.Forms.Label
    Friend WithEvents cmbOraInizio As System.Windows.Forms.ComboBox
    Friend WithEvents lblOraFine As System.Windows.Forms.Label
    Friend WithEvents cmbOraFine As System.Windows.Forms.ComboBox
    Friend WithEvents lblAttività As System.Windows.Forms.Label
    Friend WithEvents cmbAttivitàEvento As System.Windows.Forms.ComboBox
    Friend WithEvents lblRisorsa As System.Windows.Forms.Label
    Friend WithEvents cmbRisorsa As System.Windows.Forms.ComboBox
    Friend WithEvents lblDescr As System.Windows.Forms.Label
    Friend WithEvents txtDescrAttivitàEvento As System.Windows.Forms.TextBox
    Friend WithEvents btnRegistra As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
End Class
