<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaPrimaNotaContabile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaPrimaNotaContabile))
        Me.TabPrimaNotaContabileBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.rptPrimaNota = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.txtCodRegistro = New System.Windows.Forms.TextBox()
        Me.TabPrimaNotaContabileTableAdapter = New GalsaNor.DataSet1TableAdapters.TabPrimaNotaContabileTableAdapter()
        CType(Me.TabPrimaNotaContabileBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPrimaNotaContabileBindingSource
        '
        Me.TabPrimaNotaContabileBindingSource.DataMember = "TabPrimaNotaContabile"
        Me.TabPrimaNotaContabileBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptPrimaNota
        '
        Me.rptPrimaNota.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.TabPrimaNotaContabileBindingSource
        Me.rptPrimaNota.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptPrimaNota.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaPrimaNota.rdlc"
        Me.rptPrimaNota.Location = New System.Drawing.Point(0, 0)
        Me.rptPrimaNota.Name = "rptPrimaNota"
        Me.rptPrimaNota.Size = New System.Drawing.Size(784, 562)
        Me.rptPrimaNota.TabIndex = 0
        '
        'txtCodRegistro
        '
        Me.txtCodRegistro.Location = New System.Drawing.Point(672, 2)
        Me.txtCodRegistro.Name = "txtCodRegistro"
        Me.txtCodRegistro.Size = New System.Drawing.Size(100, 20)
        Me.txtCodRegistro.TabIndex = 1
        Me.txtCodRegistro.Visible = False
        '
        'TabPrimaNotaContabileTableAdapter
        '
        Me.TabPrimaNotaContabileTableAdapter.ClearBeforeFill = True
        '
        'StampaPrimaNotaContabile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.rptPrimaNota)
        Me.Controls.Add(Me.txtCodRegistro)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaPrimaNotaContabile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Prima Nota Contabile"
        CType(Me.TabPrimaNotaContabileBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents rptPrimaNota As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents txtCodRegistro As System.Windows.Forms.TextBox
    Friend WithEvents TabPrimaNotaContabileBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents TabPrimaNotaContabileTableAdapter As GalsaNor.DataSet1TableAdapters.TabPrimaNotaContabileTableAdapter
End Class
