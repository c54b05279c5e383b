<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_StampaDistinta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_StampaDistinta))
        Me.DTDistintaProduzioneBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptDistintaProduzione = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.DTDistintaProduzioneTableAdapter = New GalsaNor.DataSet1TableAdapters.DTDistintaProduzioneTableAdapter()
        CType(Me.DTDistintaProduzioneBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTDistintaProduzioneBindingSource
        '
        Me.DTDistintaProduzioneBindingSource.DataMember = "DTDistintaProduzione"
        Me.DTDistintaProduzioneBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptDistintaProduzione
        '
        Me.rptDistintaProduzione.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DS_DistintaProduzione"
        ReportDataSource1.Value = Me.DTDistintaProduzioneBindingSource
        Me.rptDistintaProduzione.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptDistintaProduzione.LocalReport.ReportEmbeddedResource = "GalsaNor.rptDistintaProd.rdlc"
        Me.rptDistintaProduzione.Location = New System.Drawing.Point(0, 0)
        Me.rptDistintaProduzione.Name = "rptDistintaProduzione"
        Me.rptDistintaProduzione.Size = New System.Drawing.Size(692, 505)
        Me.rptDistintaProduzione.TabIndex = 0
        '
        'DTDistintaProduzioneTableAdapter
        '
        Me.DTDistintaProduzioneTableAdapter.ClearBeforeFill = True
        '
        'Form_StampaDistinta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 505)
        Me.Controls.Add(Me.rptDistintaProduzione)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_StampaDistinta"
        Me.Text = "Form_StampaDistinta"
        CType(Me.DTDistintaProduzioneBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rptDistintaProduzione As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DTDistintaProduzioneBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents DTDistintaProduzioneTableAdapter As GalsaNor.DataSet1TableAdapters.DTDistintaProduzioneTableAdapter
End Class
