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
        Me.btnNuovo = New System.Windows.Forms.Button()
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
        CType(Me.dgPlanning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlanning2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPlanGiornaliero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTop.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabMensile.SuspendLayout()
        Me.TabGiornaliero.SuspendLayout()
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
        Me.panTop.Controls.Add(Me.btnNuovo)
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
        'btnNuovo
        '
        Me.btnNuovo.Location = New System.Drawing.Point(200, 6)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(105, 24)
        Me.btnNuovo.UseVisualStyleBackColor = True
        Me.btnNuovo.Text = "Nuovo appuntamento"
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(310, 6)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(105, 24)
        Me.btnAggiorna.UseVisualStyleBackColor = True
        Me.btnAggiorna.Text = "Aggiorna"
        '
        'btnElenco
        '
        Me.btnElenco.Location = New System.Drawing.Point(420, 6)
        Me.btnElenco.Name = "btnElenco"
        Me.btnElenco.Size = New System.Drawing.Size(105, 24)
        Me.btnElenco.UseVisualStyleBackColor = True
        Me.btnElenco.Text = "Elenco voci"
        '
        'btnRisorse
        '
        Me.btnRisorse.Location = New System.Drawing.Point(530, 6)
        Me.btnRisorse.Name = "btnRisorse"
        Me.btnRisorse.Size = New System.Drawing.Size(105, 24)
        Me.btnRisorse.UseVisualStyleBackColor = True
        Me.btnRisorse.Text = "Risorse"
        '
        'btnAttività
        '
        Me.btnAttività.Location = New System.Drawing.Point(640, 6)
        Me.btnAttività.Name = "btnAttività"
        Me.btnAttività.Size = New System.Drawing.Size(105, 24)
        Me.btnAttività.UseVisualStyleBackColor = True
        Me.btnAttività.Text = "Attività / Luoghi"
        '
        'btnConfigCol
        '
        Me.btnConfigCol.Location = New System.Drawing.Point(750, 6)
        Me.btnConfigCol.Name = "btnConfigCol"
        Me.btnConfigCol.Size = New System.Drawing.Size(105, 24)
        Me.btnConfigCol.UseVisualStyleBackColor = True
        Me.btnConfigCol.Text = "Colonne"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(860, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(105, 24)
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
        'frmPlanning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 620)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.panTop)
        Me.Name = "frmPlanning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planning"
        CType(Me.dgPlanning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlanning2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPlanGiornaliero, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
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
End Class
