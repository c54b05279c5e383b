<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_StampaRiepArtAssoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_StampaRiepArtAssoc))
        Me.DTDettPagamentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptArtAssociati = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTDettPagamentiBindingSource
        '
        Me.DTDettPagamentiBindingSource.DataMember = "DTDettPagamenti"
        Me.DTDettPagamentiBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptArtAssociati
        '
        Me.rptArtAssociati.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DTDettArtAssociati"
        ReportDataSource1.Value = Me.DTDettPagamentiBindingSource
        Me.rptArtAssociati.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptArtAssociati.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaRiepArtAssoc.rdlc"
        Me.rptArtAssociati.Location = New System.Drawing.Point(0, 0)
        Me.rptArtAssociati.Name = "rptArtAssociati"
        Me.rptArtAssociati.Size = New System.Drawing.Size(833, 562)
        Me.rptArtAssociati.TabIndex = 0
        '
        'Form_StampaRiepArtAssoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 562)
        Me.Controls.Add(Me.rptArtAssociati)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Form_StampaRiepArtAssoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Riepilogo Articoli Associati"
        CType(Me.DTDettPagamentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rptArtAssociati As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DTDettPagamentiBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
End Class
