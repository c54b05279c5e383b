<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaSitPatrimonio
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
    Friend WithEvents rptViewer1 As Microsoft.Reporting.WinForms.ReportViewer

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaSitPatrimonio))
        Me.DTSituazionePatrimonialeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.panReport = New System.Windows.Forms.Panel()
        CType(Me.DTSituazionePatrimonialeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTSituazionePatrimonialeBindingSource
        '
        Me.DTSituazionePatrimonialeBindingSource.DataMember = "DTSituazionePatrimoniale"
        Me.DTSituazionePatrimonialeBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'panReport
        '
        Me.panReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panReport.Location = New System.Drawing.Point(0, 0)
        Me.panReport.Name = "panReport"
        Me.panReport.Size = New System.Drawing.Size(701, 643)
        Me.panReport.TabIndex = 5
        '
        'StampaSitPatrimonio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 643)
        Me.Controls.Add(Me.panReport)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaSitPatrimonio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Sitazione Patrimoniale"
        CType(Me.DTSituazionePatrimonialeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DTSituazionePatrimonialeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents panReport As System.Windows.Forms.Panel
    Private WithEvents rptViewer As Microsoft.Reporting.WinForms.ReportViewer
End Class
