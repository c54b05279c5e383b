<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaSituazioneScorte
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaSituazioneScorte))
        Me.ARTICOLIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rptArticoli = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.txtIDFornitore = New System.Windows.Forms.TextBox()
        Me.txtIDCategoria = New System.Windows.Forms.TextBox()
        CType(Me.ARTICOLIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rptArticoli
        '
        ReportDataSource1.Name = "DSSituazioneArticoli"
        ReportDataSource1.Value = Me.ARTICOLIBindingSource
        Me.rptArticoli.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptArticoli.LocalReport.ReportEmbeddedResource = "GalsaNor.SituazioneScorte.rdlc"
        Me.rptArticoli.Location = New System.Drawing.Point(0, 2)
        Me.rptArticoli.Name = "rptArticoli"
        Me.rptArticoli.Size = New System.Drawing.Size(792, 564)
        Me.rptArticoli.TabIndex = 0
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Location = New System.Drawing.Point(4, 2)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(100, 20)
        Me.txtDescrizione.TabIndex = 1
        Me.txtDescrizione.Visible = False
        '
        'txtIDFornitore
        '
        Me.txtIDFornitore.Location = New System.Drawing.Point(135, 2)
        Me.txtIDFornitore.Name = "txtIDFornitore"
        Me.txtIDFornitore.Size = New System.Drawing.Size(100, 20)
        Me.txtIDFornitore.TabIndex = 2
        Me.txtIDFornitore.Visible = False
        '
        'txtIDCategoria
        '
        Me.txtIDCategoria.Location = New System.Drawing.Point(263, 2)
        Me.txtIDCategoria.Name = "txtIDCategoria"
        Me.txtIDCategoria.Size = New System.Drawing.Size(100, 20)
        Me.txtIDCategoria.TabIndex = 3
        Me.txtIDCategoria.Visible = False
        '
        'StampaSituazioneScorte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.rptArticoli)
        Me.Controls.Add(Me.txtIDCategoria)
        Me.Controls.Add(Me.txtIDFornitore)
        Me.Controls.Add(Me.txtDescrizione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StampaSituazioneScorte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Articoli In Esaurimento"
        CType(Me.ARTICOLIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents rptArticoli As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents txtIDFornitore As System.Windows.Forms.TextBox
    Friend WithEvents txtIDCategoria As System.Windows.Forms.TextBox
    Friend WithEvents ARTICOLIBindingSource As System.Windows.Forms.BindingSource
End Class
