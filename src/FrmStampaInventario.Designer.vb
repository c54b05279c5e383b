<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStampaInventario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStampaInventario))
        Me.DTableInventarioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptInventario = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.DTableInventarioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTableInventarioBindingSource
        '
        Me.DTableInventarioBindingSource.DataMember = "DTableInventario"
        Me.DTableInventarioBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptInventario
        '
        Me.rptInventario.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.DTableInventarioBindingSource
        Me.rptInventario.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptInventario.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaInventario.rdlc"
        Me.rptInventario.Location = New System.Drawing.Point(0, 0)
        Me.rptInventario.Name = "rptInventario"
        Me.rptInventario.Size = New System.Drawing.Size(884, 662)
        Me.rptInventario.TabIndex = 1
        '
        'FrmStampaInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 662)
        Me.Controls.Add(Me.rptInventario)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmStampaInventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Inventario Magazzino"
        CType(Me.DTableInventarioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rptInventario As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DTableInventarioBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
End Class
