<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlanning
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
        Me.panTop = New System.Windows.Forms.Panel()
        Me.lblPeriodo = New System.Windows.Forms.Label()
        Me.dtePeriodo = New System.Windows.Forms.DateTimePicker()
        Me.btnAggiorna = New System.Windows.Forms.Button()
        Me.btnElenco = New System.Windows.Forms.Button()
        Me.btnRisorse = New System.Windows.Forms.Button()
        Me.btnAttività = New System.Windows.Forms.Button()
        Me.btnConfigCol = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabMensile = New System.Windows.Forms.TabPage()
        Me.TabGiornaliero = New System.Windows.Forms.TabPage()
        Me.dgPlanning = New System.Windows.Forms.DataGridView()
        Me.dgPlanning2 = New System.Windows.Forms.DataGridView()
        Me.dgPlanGiornaliero = New System.Windows.Forms.DataGridView()
        Me.panInserisci = New System.Windows.Forms.Panel()
        Me.lbl_Data = New System.Windows.Forms.Label()
        Me.dteData = New System.Windows.Forms.DateTimePicker()
        Me.lbl_OraInizio = New System.Windows.Forms.Label()
        Me.txtOraInizio = New System.Windows.Forms.TextBox()
        Me.lbl_OraFine = New System.Windows.Forms.Label()
        Me.txtOraFine = New System.Windows.Forms.TextBox()
        Me.lbl_Attività = New System.Windows.Forms.Label()
        Me.cmbAttività = New System.Windows.Forms.ComboBox()
        Me.lbl_Risorsa = New System.Windows.Forms.Label()
        Me.cmbRisorsa = New System.Windows.Forms.ComboBox()
        Me.lbl_DescrAttività = New System.Windows.Forms.Label()
        Me.txtDescrAttività = New System.Windows.Forms.TextBox()
        Me.btnRegistra = New System.Windows.Forms.Button()
        CType(Me.dgPlanning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlanning2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlanGiornaliero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTop.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabMensile.SuspendLayout()
        Me.TabGiornaliero.SuspendLayout()
        Me.panInserisci.SuspendLayout()
        Me.SuspendLayout()
        '
        'panTop
        '
        Me.panTop.Controls.Add(Me.btnClose)
        Me.panTop.Controls.Add(Me.btnConfigCol)
        Me.panTop.Controls.Add(Me.btnAttività)
        Me.panTop.Controls.Add(Me.btnRisorse)
        Me.panTop.Controls.Add(Me.btnElenco)
        Me.panTop.Controls.Add(Me.btnAggiorna)
        Me.panTop.Controls.Add(Me.dtePeriodo)
        Me.panTop.Controls.Add(Me.lblPeriodo)
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTop.Location = New System.Drawing.Point(0, 0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(1000, 36)
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(8, 11)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Text = "Periodo"
        '
        'dtePeriodo
        '
        Me.dtePeriodo.Location = New System.Drawing.Point(60, 8)
        Me.dtePeriodo.Name = "dtePeriodo"
        Me.dtePeriodo.Size = New System.Drawing.Size(130, 20)
        Me.dtePeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(200, 6)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(95, 24)
        Me.btnAggiorna.UseVisualStyleBackColor = True
        Me.btnAggiorna.Text = "Aggiorna"
        '
        'btnElenco
        '
        Me.btnElenco.Location = New System.Drawing.Point(300, 6)
        Me.btnElenco.Name = "btnElenco"
        Me.btnElenco.Size = New System.Drawing.Size(95, 24)
        Me.btnElenco.UseVisualStyleBackColor = True
        Me.btnElenco.Text = "Elenco voci"
        '
        'btnRisorse
        '
        Me.btnRisorse.Location = New System.Drawing.Point(400, 6)
        Me.btnRisorse.Name = "btnRisorse"
        Me.btnRisorse.Size = New System.Drawing.Size(95, 24)
        Me.btnRisorse.UseVisualStyleBackColor = True
        Me.btnRisorse.Text = "Risorse"
        '
        'btnAttività
        '
        Me.btnAttività.Location = New System.Drawing.Point(500, 6)
        Me.btnAttività.Name = "btnAttività"
        Me.btnAttività.Size = New System.Drawing.Size(95, 24)
        Me.btnAttività.UseVisualStyleBackColor = True
        Me.btnAttività.Text = "Attività / Luoghi"
        '
        'btnConfigCol
        '
        Me.btnConfigCol.Location = New System.Drawing.Point(600, 6)
        Me.btnConfigCol.Name = "btnConfigCol"
        Me.btnConfigCol.Size = New System.Drawing.Size(95, 24)
        Me.btnConfigCol.UseVisualStyleBackColor = True
        Me.btnConfigCol.Text = "Colonne"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(700, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 24)
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Text = "Chiudi"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabMensile)
        Me.TabControl1.Controls.Add(Me.TabGiornaliero)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        '
        'TabMensile
        '
        Me.TabMensile.Controls.Add(Me.dgPlanning2)
        Me.TabMensile.Controls.Add(Me.dgPlanning)
        Me.TabMensile.Name = "TabMensile"
        Me.TabMensile.Text = "Mensile"
        Me.TabMensile.UseVisualStyleBackColor = True
        '
        'TabGiornaliero
        '
        Me.TabGiornaliero.Controls.Add(Me.dgPlanGiornaliero)
        Me.TabGiornaliero.Name = "TabGiornaliero"
        Me.TabGiornaliero.Text = "Giornaliero"
        Me.TabGiornaliero.UseVisualStyleBackColor = True
        '
        'dgPlanning
        '
        Me.dgPlanning.AllowUserToAddRows = False
        Me.dgPlanning.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPlanning.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgPlanning.Name = "dgPlanning"
        Me.dgPlanning.Size = New System.Drawing.Size(990, 260)
        Me.dgPlanning.ReadOnly = True
        Me.dgPlanning.RowHeadersVisible = False
        Me.dgPlanning.AllowUserToResizeRows = False
        '
        'dgPlanning2
        '
        Me.dgPlanning2.AllowUserToAddRows = False
        Me.dgPlanning2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPlanning2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPlanning2.Name = "dgPlanning2"
        Me.dgPlanning2.ReadOnly = True
        Me.dgPlanning2.RowHeadersVisible = False
        Me.dgPlanning2.AllowUserToResizeRows = False
        '
        'dgPlanGiornaliero
        '
        Me.dgPlanGiornaliero.AllowUserToAddRows = False
        Me.dgPlanGiornaliero.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPlanGiornaliero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPlanGiornaliero.Name = "dgPlanGiornaliero"
        Me.dgPlanGiornaliero.ReadOnly = True
        Me.dgPlanGiornaliero.RowHeadersVisible = False
        Me.dgPlanGiornaliero.AllowUserToResizeRows = False
        '
        'panInserisci
        '
        Me.panInserisci.Controls.Add(Me.btnRegistra)
        Me.panInserisci.Controls.Add(Me.txtDescrAttività)
        Me.panInserisci.Controls.Add(Me.lbl_DescrAttività)
        Me.panInserisci.Controls.Add(Me.cmbRisorsa)
        Me.panInserisci.Controls.Add(Me.lbl_Risorsa)
        Me.panInserisci.Controls.Add(Me.cmbAttività)
        Me.panInserisci.Controls.Add(Me.lbl_Attività)
        Me.panInserisci.Controls.Add(Me.txtOraFine)
        Me.panInserisci.Controls.Add(Me.lbl_OraFine)
        Me.panInserisci.Controls.Add(Me.txtOraInizio)
        Me.panInserisci.Controls.Add(Me.lbl_OraInizio)
        Me.panInserisci.Controls.Add(Me.dteData)
        Me.panInserisci.Controls.Add(Me.lbl_Data)
        Me.panInserisci.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panInserisci.Location = New System.Drawing.Point(0, 560)
        Me.panInserisci.Name = "panInserisci"
        Me.panInserisci.Size = New System.Drawing.Size(1000, 60)
        '
        'lbl_Data
        '
        Me.lbl_Data.Location = New System.Drawing.Point(6, 6)
        Me.lbl_Data.Name = "lbl_Data"
        Me.lbl_Data.AutoSize = True
        Me.lbl_Data.Text = "Data"
        '
        'dteData
        '
        Me.dteData.Location = New System.Drawing.Point(6, 24)
        Me.dteData.Name = "dteData"
        Me.dteData.Size = New System.Drawing.Size(90, 20)
        Me.dteData.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'lbl_OraInizio
        '
        Me.lbl_OraInizio.Location = New System.Drawing.Point(104, 6)
        Me.lbl_OraInizio.Name = "lbl_OraInizio"
        Me.lbl_OraInizio.AutoSize = True
        Me.lbl_OraInizio.Text = "Ora inizio"
        '
        'txtOraInizio
        '
        Me.txtOraInizio.Location = New System.Drawing.Point(104, 24)
        Me.txtOraInizio.Name = "txtOraInizio"
        Me.txtOraInizio.Size = New System.Drawing.Size(60, 20)
        '
        'lbl_OraFine
        '
        Me.lbl_OraFine.Location = New System.Drawing.Point(172, 6)
        Me.lbl_OraFine.Name = "lbl_OraFine"
        Me.lbl_OraFine.AutoSize = True
        Me.lbl_OraFine.Text = "Ora fine"
        '
        'txtOraFine
        '
        Me.txtOraFine.Location = New System.Drawing.Point(172, 24)
        Me.txtOraFine.Name = "txtOraFine"
        Me.txtOraFine.Size = New System.Drawing.Size(60, 20)
        '
        'lbl_Attività
        '
        Me.lbl_Attività.Location = New System.Drawing.Point(240, 6)
        Me.lbl_Attività.Name = "lbl_Attività"
        Me.lbl_Attività.AutoSize = True
        Me.lbl_Attività.Text = "Attività / Luogo / Evento"
        '
        'cmbAttività
        '
        Me.cmbAttività.Location = New System.Drawing.Point(240, 24)
        Me.cmbAttività.Name = "cmbAttività"
        Me.cmbAttività.Size = New System.Drawing.Size(180, 20)
        '
        'lbl_Risorsa
        '
        Me.lbl_Risorsa.Location = New System.Drawing.Point(428, 6)
        Me.lbl_Risorsa.Name = "lbl_Risorsa"
        Me.lbl_Risorsa.AutoSize = True
        Me.lbl_Risorsa.Text = "Risorsa"
        '
        'cmbRisorsa
        '
        Me.cmbRisorsa.Location = New System.Drawing.Point(428, 24)
        Me.cmbRisorsa.Name = "cmbRisorsa"
        Me.cmbRisorsa.Size = New System.Drawing.Size(180, 20)
        '
        'lbl_DescrAttività
        '
        Me.lbl_DescrAttività.Location = New System.Drawing.Point(616, 6)
        Me.lbl_DescrAttività.Name = "lbl_DescrAttività"
        Me.lbl_DescrAttività.AutoSize = True
        Me.lbl_DescrAttività.Text = "Descrizione attività da svolgere"
        '
        'txtDescrAttività
        '
        Me.txtDescrAttività.Location = New System.Drawing.Point(616, 24)
        Me.txtDescrAttività.Name = "txtDescrAttività"
        Me.txtDescrAttività.Size = New System.Drawing.Size(250, 20)
        '
        'btnRegistra
        '
        Me.btnRegistra.Location = New System.Drawing.Point(874, 22)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(90, 24)
        Me.btnRegistra.UseVisualStyleBackColor = True
        Me.btnRegistra.Text = "Registra"
        '
        'frmPlanning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 620)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.panInserisci)
        Me.Controls.Add(Me.panTop)
        Me.Name = "frmPlanning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planning"
        CType(Me.dgPlanning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlanning2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlanGiornaliero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panInserisci.ResumeLayout(False)
        Me.panInserisci.PerformLayout()
        Me.TabGiornaliero.ResumeLayout(False)
        Me.TabGiornaliero.PerformLayout()
        Me.TabMensile.ResumeLayout(False)
        Me.TabMensile.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.panTop.ResumeLayout(False)
        Me.panTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents dtePeriodo As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAggiorna As System.Windows.Forms.Button
    Friend WithEvents btnElenco As System.Windows.Forms.Button
    Friend WithEvents btnRisorse As System.Windows.Forms.Button
    Friend WithEvents btnAttività As System.Windows.Forms.Button
    Friend WithEvents btnConfigCol As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabMensile As System.Windows.Forms.TabPage
    Friend WithEvents TabGiornaliero As System.Windows.Forms.TabPage
    Friend WithEvents dgPlanning As System.Windows.Forms.DataGridView
    Friend WithEvents dgPlanning2 As System.Windows.Forms.DataGridView
    Friend WithEvents dgPlanGiornaliero As System.Windows.Forms.DataGridView
    Friend WithEvents panInserisci As System.Windows.Forms.Panel
    Friend WithEvents lbl_Data As System.Windows.Forms.Label
    Friend WithEvents dteData As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_OraInizio As System.Windows.Forms.Label
    Friend WithEvents txtOraInizio As System.Windows.Forms.TextBox
    Friend WithEvents lbl_OraFine As System.Windows.Forms.Label
    Friend WithEvents txtOraFine As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Attività As System.Windows.Forms.Label
    Friend WithEvents cmbAttività As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Risorsa As System.Windows.Forms.Label
    Friend WithEvents cmbRisorsa As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_DescrAttività As System.Windows.Forms.Label
    Friend WithEvents txtDescrAttività As System.Windows.Forms.TextBox
    Friend WithEvents btnRegistra As System.Windows.Forms.Button
End Class
