<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaVB
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaVB))
        Me.TabDocumenti_DettaglioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rptVenditaBanco = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRefreshReport = New System.Windows.Forms.Button()
        Me.cmbLayoutPrint = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.opzStampaPrzIvati = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.TabDocumenti_DettaglioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabDocumenti_DettaglioBindingSource
        '
        '
        'rptVenditaBanco
        '
        Me.rptVenditaBanco.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DSDettaglioDoc"
        ReportDataSource1.Value = Me.TabDocumenti_DettaglioBindingSource
        Me.rptVenditaBanco.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptVenditaBanco.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaVenditaBanco.rdlc"
        Me.rptVenditaBanco.Location = New System.Drawing.Point(0, 0)
        Me.rptVenditaBanco.Name = "rptVenditaBanco"
        Me.rptVenditaBanco.ServerReport.BearerToken = Nothing
        Me.rptVenditaBanco.Size = New System.Drawing.Size(790, 539)
        Me.rptVenditaBanco.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.Controls.Add(Me.btnRefreshReport)
        Me.Panel1.Controls.Add(Me.cmbLayoutPrint)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.opzStampaPrzIvati)
        Me.Panel1.Location = New System.Drawing.Point(1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(791, 26)
        Me.Panel1.TabIndex = 1
        '
        'btnRefreshReport
        '
        Me.btnRefreshReport.Location = New System.Drawing.Point(585, 3)
        Me.btnRefreshReport.Name = "btnRefreshReport"
        Me.btnRefreshReport.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshReport.TabIndex = 726
        Me.btnRefreshReport.Text = "Aggiorna Anteprima"
        Me.btnRefreshReport.UseVisualStyleBackColor = True
        '
        'cmbLayoutPrint
        '
        Me.cmbLayoutPrint.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbLayoutPrint.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbLayoutPrint.BackColor = System.Drawing.Color.Lavender
        Me.cmbLayoutPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLayoutPrint.DisplayMember = "Descrizione"
        Me.cmbLayoutPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayoutPrint.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbLayoutPrint.FormattingEnabled = True
        Me.cmbLayoutPrint.Items.AddRange(New Object() {"Layout standard (corpo doc. con righe verticali continue)", "Layout semplificato (griglia evidenziata, vista compatta)"})
        Me.cmbLayoutPrint.Location = New System.Drawing.Point(254, 3)
        Me.cmbLayoutPrint.Name = "cmbLayoutPrint"
        Me.cmbLayoutPrint.Size = New System.Drawing.Size(325, 21)
        Me.cmbLayoutPrint.TabIndex = 725
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label51.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label51.Location = New System.Drawing.Point(162, 7)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(86, 13)
        Me.Label51.TabIndex = 724
        Me.Label51.Text = "Layout del report"
        '
        'opzStampaPrzIvati
        '
        Me.opzStampaPrzIvati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.opzStampaPrzIvati.AutoSize = True
        Me.opzStampaPrzIvati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPrzIvati.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaPrzIvati.ForeColor = System.Drawing.Color.Navy
        Me.opzStampaPrzIvati.Location = New System.Drawing.Point(10, 6)
        Me.opzStampaPrzIvati.Name = "opzStampaPrzIvati"
        Me.opzStampaPrzIvati.Size = New System.Drawing.Size(135, 17)
        Me.opzStampaPrzIvati.TabIndex = 702
        Me.opzStampaPrzIvati.Text = "Stampa Prezzi Ivati"
        Me.opzStampaPrzIvati.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.rptVenditaBanco)
        Me.Panel2.Location = New System.Drawing.Point(2, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(790, 539)
        Me.Panel2.TabIndex = 2
        '
        'StampaVB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StampaVB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Vendita A Banco"
        CType(Me.TabDocumenti_DettaglioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptVenditaBanco As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TabDocumenti_DettaglioBindingSource As BindingSource
    Friend WithEvents Panel1 As Panel
    Friend WithEvents opzStampaPrzIvati As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnRefreshReport As Button
    Friend WithEvents cmbLayoutPrint As ComboBox
    Friend WithEvents Label51 As Label
End Class
