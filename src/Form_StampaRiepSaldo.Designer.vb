<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_StampaRiepSaldo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_StampaRiepSaldo))
        Me.DTPagamentiDareAvereBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.TabDocumentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DTDettPagamentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtIDCLiente = New System.Windows.Forms.TextBox()
        Me.rptDettPagamenti = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.TabDocumentiTableAdapter = New GalsaNor.DataSet1TableAdapters.TabDocumentiTableAdapter()
        CType(Me.DTPagamentiDareAvereBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabDocumentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTPagamentiDareAvereBindingSource
        '
        Me.DTPagamentiDareAvereBindingSource.DataMember = "DTPagamentiDareAvere"
        Me.DTPagamentiDareAvereBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DTDettPagamentiBindingSource
        '
        Me.DTDettPagamentiBindingSource.DataMember = "DTDettPagamenti"
        Me.DTDettPagamentiBindingSource.DataSource = Me.DataSet1
        '
        'txtIDCLiente
        '
        Me.txtIDCLiente.Location = New System.Drawing.Point(405, 2)
        Me.txtIDCLiente.Name = "txtIDCLiente"
        Me.txtIDCLiente.Size = New System.Drawing.Size(74, 20)
        Me.txtIDCLiente.TabIndex = 2
        '
        'rptDettPagamenti
        '
        Me.rptDettPagamenti.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DTPagamentiDareAvere"
        ReportDataSource1.Value = Me.DTPagamentiDareAvereBindingSource
        Me.rptDettPagamenti.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptDettPagamenti.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaRiepilogoSaldo.rdlc"
        Me.rptDettPagamenti.Location = New System.Drawing.Point(0, 0)
        Me.rptDettPagamenti.Name = "rptDettPagamenti"
        Me.rptDettPagamenti.Size = New System.Drawing.Size(833, 562)
        Me.rptDettPagamenti.TabIndex = 3
        '
        'TabDocumentiTableAdapter
        '
        Me.TabDocumentiTableAdapter.ClearBeforeFill = True
        '
        'Form_StampaRiepSaldo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 562)
        Me.Controls.Add(Me.rptDettPagamenti)
        Me.Controls.Add(Me.txtIDCLiente)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Form_StampaRiepSaldo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Riepilogo Saldo"
        CType(Me.DTPagamentiDareAvereBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabDocumentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIDCLiente As System.Windows.Forms.TextBox
    Friend WithEvents rptDettPagamenti As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TabDocumentiBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents TabDocumentiTableAdapter As DataSet1TableAdapters.TabDocumentiTableAdapter
    Friend WithEvents DTDettPagamentiBindingSource As BindingSource
    Friend WithEvents DTPagamentiDareAvereBindingSource As BindingSource
End Class
