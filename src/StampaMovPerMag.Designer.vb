<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaMovPerMag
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaMovPerMag))
        Me.TblMovimPerMagazzinoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.TblTotaliPerMagazzinoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rptMovPerMag = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.TblMovimPerMagazzinoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTotaliPerMagazzinoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TblMovimPerMagazzinoBindingSource
        '
        Me.TblMovimPerMagazzinoBindingSource.DataMember = "TblMovimPerMagazzino"
        Me.TblMovimPerMagazzinoBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblTotaliPerMagazzinoBindingSource
        '
        Me.TblTotaliPerMagazzinoBindingSource.DataMember = "TblTotaliPerMagazzino"
        Me.TblTotaliPerMagazzinoBindingSource.DataSource = Me.DataSet1
        '
        'rptMovPerMag
        '
        Me.rptMovPerMag.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "TblMovimPerMagazzino"
        ReportDataSource1.Value = Me.TblMovimPerMagazzinoBindingSource
        ReportDataSource2.Name = "TblTotaliPerMagazzino"
        ReportDataSource2.Value = Me.TblTotaliPerMagazzinoBindingSource
        Me.rptMovPerMag.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptMovPerMag.LocalReport.DataSources.Add(ReportDataSource2)
        Me.rptMovPerMag.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaMovPerMag.rdlc"
        Me.rptMovPerMag.Location = New System.Drawing.Point(0, 0)
        Me.rptMovPerMag.Name = "rptMovPerMag"
        Me.rptMovPerMag.Size = New System.Drawing.Size(757, 612)
        Me.rptMovPerMag.TabIndex = 0
        '
        'StampaMovPerMag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 612)
        Me.Controls.Add(Me.rptMovPerMag)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StampaMovPerMag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StampaMovPerMag"
        CType(Me.TblMovimPerMagazzinoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTotaliPerMagazzinoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptMovPerMag As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TblMovimPerMagazzinoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents TblTotaliPerMagazzinoBindingSource As System.Windows.Forms.BindingSource
End Class
