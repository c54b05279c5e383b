<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaElencoBuoni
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaElencoBuoni))
        Me.TabElencoBarcodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptElencoBarcode = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.TabRegBuonoAcquistiTableAdapter = New GalsaNor.DataSet1TableAdapters.TabRegBuonoAcquistiTableAdapter()
        Me.DataSet1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.TabElencoBarcodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabElencoBarcodeBindingSource
        '
        Me.TabElencoBarcodeBindingSource.DataMember = "TabRegBuonoAcquisti"
        Me.TabElencoBarcodeBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptElencoBarcode
        '
        Me.rptElencoBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "TabRegBuonoAcquisti"
        ReportDataSource1.Value = Me.TabElencoBarcodeBindingSource
        Me.rptElencoBarcode.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptElencoBarcode.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaElencoBarcode.rdlc"
        Me.rptElencoBarcode.Location = New System.Drawing.Point(0, 0)
        Me.rptElencoBarcode.Name = "rptElencoBarcode"
        Me.rptElencoBarcode.Size = New System.Drawing.Size(784, 562)
        Me.rptElencoBarcode.TabIndex = 3
        '
        'TabRegBuonoAcquistiTableAdapter
        '
        Me.TabRegBuonoAcquistiTableAdapter.ClearBeforeFill = True
        '
        'DataSet1BindingSource
        '
        Me.DataSet1BindingSource.DataSource = Me.DataSet1
        Me.DataSet1BindingSource.Position = 0
        '
        'StampaElencoBuoni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.rptElencoBarcode)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaElencoBuoni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa ElencoBuoni"
        CType(Me.TabElencoBarcodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptElencoBarcode As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TabElencoBarcodeBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents TabRegBuonoAcquistiTableAdapter As DataSet1TableAdapters.TabRegBuonoAcquistiTableAdapter
    Friend WithEvents DataSet1BindingSource As BindingSource
End Class
