<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaElencoDocumenti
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaElencoDocumenti))
        Me.TabDocumentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptElencoDoc = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.rptElencoVB = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.TabDocumentiTableAdapter = New GalsaNor.DataSet1TableAdapters.TabDocumentiTableAdapter()
        CType(Me.TabDocumentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabDocumentiBindingSource
        '
        Me.TabDocumentiBindingSource.DataMember = "TabDocumenti"
        Me.TabDocumentiBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptElencoDoc
        '
        Me.rptElencoDoc.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DsElencoDoc"
        ReportDataSource1.Value = Me.TabDocumentiBindingSource
        Me.rptElencoDoc.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptElencoDoc.LocalReport.ReportEmbeddedResource = "GalsaNor.rptStampaElencoDoc.rdlc"
        Me.rptElencoDoc.Location = New System.Drawing.Point(0, 0)
        Me.rptElencoDoc.Name = "rptElencoDoc"
        Me.rptElencoDoc.Size = New System.Drawing.Size(784, 562)
        Me.rptElencoDoc.TabIndex = 0
        '
        'rptElencoVB
        '
        Me.rptElencoVB.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource2.Name = "DsElencoVB"
        ReportDataSource2.Value = Me.TabDocumentiBindingSource
        Me.rptElencoVB.LocalReport.DataSources.Add(ReportDataSource2)
        Me.rptElencoVB.LocalReport.ReportEmbeddedResource = "GalsaNor.rptStampaElencoVB.rdlc"
        Me.rptElencoVB.Location = New System.Drawing.Point(0, 0)
        Me.rptElencoVB.Name = "rptElencoVB"
        Me.rptElencoVB.Size = New System.Drawing.Size(784, 562)
        Me.rptElencoVB.TabIndex = 1
        '
        'TabDocumentiTableAdapter
        '
        Me.TabDocumentiTableAdapter.ClearBeforeFill = True
        '
        'StampaElencoDocumenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.rptElencoDoc)
        Me.Controls.Add(Me.rptElencoVB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaElencoDocumenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Elenco Documenti"
        CType(Me.TabDocumentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rptElencoDoc As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents rptElencoVB As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TabDocumentiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents TabDocumentiTableAdapter As GalsaNor.DataSet1TableAdapters.TabDocumentiTableAdapter
End Class
