<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStampaStatArt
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStampaStatArt))
        Me.DTStatisticheBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptStatistiche = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.DTStatisticheBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTStatisticheBindingSource
        '
        Me.DTStatisticheBindingSource.DataMember = "DTStatistiche"
        Me.DTStatisticheBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptStatistiche
        '
        Me.rptStatistiche.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource2.Name = "DTStatistiche"
        ReportDataSource2.Value = Me.DTStatisticheBindingSource
        Me.rptStatistiche.LocalReport.DataSources.Add(ReportDataSource2)
        Me.rptStatistiche.LocalReport.ReportEmbeddedResource = "GalsaNor.rptStatArticoliDettAcq.rdlc"
        Me.rptStatistiche.Location = New System.Drawing.Point(0, 0)
        Me.rptStatistiche.Name = "rptStatistiche"
        Me.rptStatistiche.Size = New System.Drawing.Size(886, 597)
        Me.rptStatistiche.TabIndex = 0
        '
        'FormStampaStatArt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 597)
        Me.Controls.Add(Me.rptStatistiche)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FormStampaStatArt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Vendite e  Acquisti"
        CType(Me.DTStatisticheBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptStatistiche As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DTStatisticheBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
End Class
