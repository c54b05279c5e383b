<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaDoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaDoc))
        Me.DTRigheDocumentoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.panReport = New System.Windows.Forms.Panel()
        Me.cmbLayoutPrint = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.btnRefreshReport = New System.Windows.Forms.Button()
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTRigheDocumentoBindingSource
        '
        Me.DTRigheDocumentoBindingSource.DataMember = "DTRigheDocumento"
        Me.DTRigheDocumentoBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'panReport
        '
        Me.panReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panReport.Location = New System.Drawing.Point(0, 29)
        Me.panReport.Name = "panReport"
        Me.panReport.Size = New System.Drawing.Size(784, 532)
        Me.panReport.TabIndex = 4
        '
        'cmbLayoutPrint
        '
        Me.cmbLayoutPrint.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbLayoutPrint.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbLayoutPrint.BackColor = System.Drawing.Color.Lavender
        Me.cmbLayoutPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLayoutPrint.DisplayMember = "Descrizione"
        Me.cmbLayoutPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayoutPrint.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbLayoutPrint.FormattingEnabled = True
        Me.cmbLayoutPrint.Items.AddRange(New Object() {"Layout standard (corpo doc. con righe verticali continue)", "Layout semplificato (griglia evidenziata, vista compatta)"})
        Me.cmbLayoutPrint.Location = New System.Drawing.Point(96, 5)
        Me.cmbLayoutPrint.Name = "cmbLayoutPrint"
        Me.cmbLayoutPrint.Size = New System.Drawing.Size(325, 21)
        Me.cmbLayoutPrint.TabIndex = 722
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label51.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label51.Location = New System.Drawing.Point(4, 9)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(86, 13)
        Me.Label51.TabIndex = 721
        Me.Label51.Text = "Layout del report"
        '
        'btnRefreshReport
        '
        Me.btnRefreshReport.Location = New System.Drawing.Point(427, 5)
        Me.btnRefreshReport.Name = "btnRefreshReport"
        Me.btnRefreshReport.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshReport.TabIndex = 723
        Me.btnRefreshReport.Text = "Aggiorna Anteprima"
        Me.btnRefreshReport.UseVisualStyleBackColor = True
        '
        'StampaDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.btnRefreshReport)
        Me.Controls.Add(Me.cmbLayoutPrint)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.panReport)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaDoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anteprima di Stampa"
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents panReport As Panel
    Friend WithEvents DTRigheDocumentoBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents cmbLayoutPrint As ComboBox
    Friend WithEvents Label51 As Label
    Friend WithEvents btnRefreshReport As Button
End Class
