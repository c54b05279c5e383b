<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaMoviStampaMovProduzionementi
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaMoviStampaMovProduzionementi))
        Me.MovimentazioneArticoliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptStampMovimArtProdotto = New Microsoft.Reporting.WinForms.ReportViewer()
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
        'rptStampMovimArtProdotto
        '
        Me.rptStampMovimArtProdotto.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "dsMovimenti"
        ReportDataSource1.Value = Me.MovimentazioneArticoliBindingSource
        Me.rptStampMovimArtProdotto.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptStampMovimArtProdotto.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaMovProduzione.rdlc"
        Me.rptStampMovimArtProdotto.Location = New System.Drawing.Point(0, 0)
        Me.rptStampMovimArtProdotto.Name = "rptStampMovimArtProdotto"
        Me.rptStampMovimArtProdotto.Size = New System.Drawing.Size(784, 562)
        Me.rptStampMovimArtProdotto.TabIndex = 1
        '
        'MovimentazioneArticoliTableAdapter
        '
        Me.MovimentazioneArticoliTableAdapter.ClearBeforeFill = True
        '
        'StampaMoviStampaMovProduzionementi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.rptStampMovimArtProdotto)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StampaMoviStampaMovProduzionementi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Movimenti"
        CType(Me.MovimentazioneArticoliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptStampMovimArtProdotto As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents MovimentazioneArticoliBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents MovimentazioneArticoliTableAdapter As GalsaNor.DataSet1TableAdapters.MovimentazioneArticoliTableAdapter
End Class
