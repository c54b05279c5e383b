<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaPromemoriaConti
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
        Dim DataNoteMemo As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaPromemoriaConti))
        Me.TabPromemoriaContiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rptPromemoria = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.TabPromemoriaContiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPromemoriaContiBindingSource
        '
        Me.TabPromemoriaContiBindingSource.DataMember = "TabPromemoriaConti"
        '
        'rptPromemoria
        '
        Me.rptPromemoria.Dock = System.Windows.Forms.DockStyle.Fill
        DataNoteMemo.Name = "DataNoteMemo"
        DataNoteMemo.Value = Me.TabPromemoriaContiBindingSource
        Me.rptPromemoria.LocalReport.DataSources.Add(DataNoteMemo)
        Me.rptPromemoria.LocalReport.ReportEmbeddedResource = "GalsaNor.Stampa_SchedaConti.rdlc"
        Me.rptPromemoria.Location = New System.Drawing.Point(0, 0)
        Me.rptPromemoria.Name = "rptPromemoria"
        Me.rptPromemoria.Size = New System.Drawing.Size(701, 497)
        Me.rptPromemoria.TabIndex = 0
        '
        'StampaPromemoriaConti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 497)
        Me.Controls.Add(Me.rptPromemoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StampaPromemoriaConti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StampaPromemoriaConti"
        CType(Me.TabPromemoriaContiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rptPromemoria As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TabPromemoriaContiBindingSource As System.Windows.Forms.BindingSource
End Class
