<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaCorrMensili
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaCorrMensili))
        Me.TblCorrispettiviMensiliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.TblTotaliCorrMensiliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rpt_CorrMensili = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.TblCorrispettiviMensiliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTotaliCorrMensiliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TblCorrispettiviMensiliBindingSource
        '
        Me.TblCorrispettiviMensiliBindingSource.DataMember = "TblCorrispettiviMensili"
        Me.TblCorrispettiviMensiliBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblTotaliCorrMensiliBindingSource
        '
        Me.TblTotaliCorrMensiliBindingSource.DataMember = "TblTotaliCorrMensili"
        Me.TblTotaliCorrMensiliBindingSource.DataSource = Me.DataSet1
        '
        'rpt_CorrMensili
        '
        Me.rpt_CorrMensili.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "TblCorrispettiviMensili"
        ReportDataSource1.Value = Me.TblCorrispettiviMensiliBindingSource
        ReportDataSource2.Name = "TblTotaliCorrMensili"
        ReportDataSource2.Value = Me.TblTotaliCorrMensiliBindingSource
        Me.rpt_CorrMensili.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rpt_CorrMensili.LocalReport.DataSources.Add(ReportDataSource2)
        Me.rpt_CorrMensili.LocalReport.ReportEmbeddedResource = "GalsaNor.rptCorrMensili.rdlc"
        Me.rpt_CorrMensili.Location = New System.Drawing.Point(0, 0)
        Me.rpt_CorrMensili.Name = "rpt_CorrMensili"
        Me.rpt_CorrMensili.Size = New System.Drawing.Size(784, 561)
        Me.rpt_CorrMensili.TabIndex = 0
        '
        'StampaCorrMensili
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.rpt_CorrMensili)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaCorrMensili"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Corrispettivi Mensili"
        CType(Me.TblCorrispettiviMensiliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTotaliCorrMensiliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rpt_CorrMensili As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TblCorrispettiviMensiliBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents TblTotaliCorrMensiliBindingSource As System.Windows.Forms.BindingSource
End Class
