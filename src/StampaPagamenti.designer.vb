<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaPagamenti
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaPagamenti))
        Me.TabPagamentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptPagamenti = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.TabPagamentiTableAdapter = New GalsaNor.DataSet1TableAdapters.TabPagamentiTableAdapter()
        CType(Me.TabPagamentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPagamentiBindingSource
        '
        Me.TabPagamentiBindingSource.DataMember = "TabPagamenti"
        Me.TabPagamentiBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptPagamenti
        '
        Me.rptPagamenti.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "TabPagamenti"
        ReportDataSource1.Value = Me.TabPagamentiBindingSource
        Me.rptPagamenti.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptPagamenti.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaPagamenti.rdlc"
        Me.rptPagamenti.Location = New System.Drawing.Point(0, 0)
        Me.rptPagamenti.Name = "rptPagamenti"
        Me.rptPagamenti.Size = New System.Drawing.Size(784, 562)
        Me.rptPagamenti.TabIndex = 3
        '
        'TabPagamentiTableAdapter
        '
        Me.TabPagamentiTableAdapter.ClearBeforeFill = True
        '
        'StampaPagamenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.rptPagamenti)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaPagamenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Pagamenti"
        CType(Me.TabPagamentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptPagamenti As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TabPagamentiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents TabPagamentiTableAdapter As GalsaNor.DataSet1TableAdapters.TabPagamentiTableAdapter
End Class
