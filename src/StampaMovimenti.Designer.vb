<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaMovimenti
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaMovimenti))
        Me.MovimentazioneArticoliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptStampMovimenti = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.MovimentazioneArticoliTableAdapter = New GalsaNor.DataSet1TableAdapters.MovimentazioneArticoliTableAdapter()
        CType(Me.MovimentazioneArticoliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MovimentazioneArticoliBindingSource
        '
        Me.MovimentazioneArticoliBindingSource.DataMember = "MovimentazioneArticoli"
        Me.MovimentazioneArticoliBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptStampMovimenti
        '
        Me.rptStampMovimenti.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DSMovimenti"
        ReportDataSource1.Value = Me.MovimentazioneArticoliBindingSource
        Me.rptStampMovimenti.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptStampMovimenti.LocalReport.ReportEmbeddedResource = "GalsaNor.rptMovimenti1.rdlc"
        Me.rptStampMovimenti.Location = New System.Drawing.Point(0, 0)
        Me.rptStampMovimenti.Name = "rptStampMovimenti"
        Me.rptStampMovimenti.Size = New System.Drawing.Size(834, 562)
        Me.rptStampMovimenti.TabIndex = 1
        '
        'MovimentazioneArticoliTableAdapter
        '
        Me.MovimentazioneArticoliTableAdapter.ClearBeforeFill = True
        '
        'StampaMovimenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 562)
        Me.Controls.Add(Me.rptStampMovimenti)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StampaMovimenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Movimenti"
        CType(Me.MovimentazioneArticoliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rptStampMovimenti As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents MovimentazioneArticoliBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents MovimentazioneArticoliTableAdapter As DataSet1TableAdapters.MovimentazioneArticoliTableAdapter
End Class
