<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PreviewSpedizioni
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Non modificarla mediante Progettazione codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.chkMostraPagCompensi = New System.Windows.Forms.CheckBox()
        Me.Class_SpedizioniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.Class_SpedizioniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ReportDataSource1.Name = "DSSpedizioni"
        ReportDataSource1.Value = Me.Class_SpedizioniBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaNor.rptElencoSpedizioni.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(-1, 25)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(851, 581)
        Me.ReportViewer1.TabIndex = 0
        '
        'chkMostraPagCompensi
        '
        Me.chkMostraPagCompensi.AutoSize = True
        Me.chkMostraPagCompensi.Checked = True
        Me.chkMostraPagCompensi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMostraPagCompensi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraPagCompensi.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraPagCompensi.ForeColor = System.Drawing.Color.White
        Me.chkMostraPagCompensi.Location = New System.Drawing.Point(13, 2)
        Me.chkMostraPagCompensi.Name = "chkMostraPagCompensi"
        Me.chkMostraPagCompensi.Size = New System.Drawing.Size(206, 21)
        Me.chkMostraPagCompensi.TabIndex = 1
        Me.chkMostraPagCompensi.Text = "Mostra pagamento compensi"
        Me.chkMostraPagCompensi.UseVisualStyleBackColor = True
        '
        'Class_SpedizioniBindingSource
        '
        Me.Class_SpedizioniBindingSource.DataSource = GetType(Class_Spedizioni)
        '
        'PreviewSpedizioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(850, 606)
        Me.Controls.Add(Me.chkMostraPagCompensi)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeBox = False
        Me.Name = "PreviewSpedizioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anteprima Stampa Elenco Spedizioni"
        CType(Me.Class_SpedizioniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Class_SpedizioniBindingSource As BindingSource
    Friend WithEvents chkMostraPagCompensi As CheckBox
End Class
