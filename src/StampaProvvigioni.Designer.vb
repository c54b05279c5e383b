<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StampaProvvigioni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StampaProvvigioni))
        Me.ElencoProvvigioniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.PanSceltaColonne = New System.Windows.Forms.Panel()
        Me.chkTotImponibileDOc = New System.Windows.Forms.CheckBox()
        Me.chk_Cliente = New System.Windows.Forms.CheckBox()
        Me.chk_Agente = New System.Windows.Forms.CheckBox()
        Me.panReport = New System.Windows.Forms.Panel()
        Me.rptElencoProvv = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ElencoProvvigioniTableAdapter = New GalsaNor.DataSet1TableAdapters.ElencoProvvigioniTableAdapter()
        Me.DTArticoliPerAgenteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.ElencoProvvigioniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanSceltaColonne.SuspendLayout()
        Me.panReport.SuspendLayout()
        CType(Me.DTArticoliPerAgenteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ElencoProvvigioniBindingSource
        '
        Me.ElencoProvvigioniBindingSource.DataMember = "ElencoProvvigioni"
        Me.ElencoProvvigioniBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanSceltaColonne
        '
        Me.PanSceltaColonne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanSceltaColonne.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanSceltaColonne.Controls.Add(Me.chkTotImponibileDOc)
        Me.PanSceltaColonne.Controls.Add(Me.chk_Cliente)
        Me.PanSceltaColonne.Controls.Add(Me.chk_Agente)
        Me.PanSceltaColonne.Location = New System.Drawing.Point(0, 2)
        Me.PanSceltaColonne.Name = "PanSceltaColonne"
        Me.PanSceltaColonne.Size = New System.Drawing.Size(832, 38)
        Me.PanSceltaColonne.TabIndex = 1
        '
        'chkTotImponibileDOc
        '
        Me.chkTotImponibileDOc.AutoSize = True
        Me.chkTotImponibileDOc.Checked = True
        Me.chkTotImponibileDOc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTotImponibileDOc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkTotImponibileDOc.ForeColor = System.Drawing.Color.White
        Me.chkTotImponibileDOc.Location = New System.Drawing.Point(335, 13)
        Me.chkTotImponibileDOc.Name = "chkTotImponibileDOc"
        Me.chkTotImponibileDOc.Size = New System.Drawing.Size(167, 17)
        Me.chkTotImponibileDOc.TabIndex = 2
        Me.chkTotImponibileDOc.Text = "Stampa Tot. Imponibile Doc"
        Me.chkTotImponibileDOc.UseVisualStyleBackColor = True
        '
        'chk_Cliente
        '
        Me.chk_Cliente.AutoSize = True
        Me.chk_Cliente.Checked = True
        Me.chk_Cliente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Cliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chk_Cliente.ForeColor = System.Drawing.Color.White
        Me.chk_Cliente.Location = New System.Drawing.Point(180, 13)
        Me.chk_Cliente.Name = "chk_Cliente"
        Me.chk_Cliente.Size = New System.Drawing.Size(136, 17)
        Me.chk_Cliente.TabIndex = 1
        Me.chk_Cliente.Text = "Stampa Nome Cliente"
        Me.chk_Cliente.UseVisualStyleBackColor = True
        '
        'chk_Agente
        '
        Me.chk_Agente.AutoSize = True
        Me.chk_Agente.Checked = True
        Me.chk_Agente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Agente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chk_Agente.ForeColor = System.Drawing.Color.White
        Me.chk_Agente.Location = New System.Drawing.Point(22, 13)
        Me.chk_Agente.Name = "chk_Agente"
        Me.chk_Agente.Size = New System.Drawing.Size(137, 17)
        Me.chk_Agente.TabIndex = 0
        Me.chk_Agente.Text = "Stampa Nome Agente"
        Me.chk_Agente.UseVisualStyleBackColor = True
        '
        'panReport
        '
        Me.panReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panReport.Controls.Add(Me.rptElencoProvv)
        Me.panReport.Location = New System.Drawing.Point(0, 43)
        Me.panReport.Name = "panReport"
        Me.panReport.Size = New System.Drawing.Size(832, 518)
        Me.panReport.TabIndex = 2
        '
        'rptElencoProvv
        '
        Me.rptElencoProvv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rptElencoProvv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rptElencoProvv.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DSElencoProvvigioni"
        ReportDataSource1.Value = Me.ElencoProvvigioniBindingSource
        Me.rptElencoProvv.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rptElencoProvv.LocalReport.ReportEmbeddedResource = "GalsaNor.StampaElencoProvvigioni.rdlc"
        Me.rptElencoProvv.Location = New System.Drawing.Point(0, 0)
        Me.rptElencoProvv.Name = "rptElencoProvv"
        Me.rptElencoProvv.Size = New System.Drawing.Size(832, 518)
        Me.rptElencoProvv.TabIndex = 1
        '
        'ElencoProvvigioniTableAdapter
        '
        Me.ElencoProvvigioniTableAdapter.ClearBeforeFill = True
        '
        'DTArticoliPerAgenteBindingSource
        '
        Me.DTArticoliPerAgenteBindingSource.DataMember = "DTArticoliPerAgente"
        Me.DTArticoliPerAgenteBindingSource.DataSource = Me.DataSet1
        '
        'StampaProvvigioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 562)
        Me.Controls.Add(Me.panReport)
        Me.Controls.Add(Me.PanSceltaColonne)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "StampaProvvigioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Elenco Provvigioni"
        CType(Me.ElencoProvvigioniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanSceltaColonne.ResumeLayout(False)
        Me.PanSceltaColonne.PerformLayout()
        Me.panReport.ResumeLayout(False)
        CType(Me.DTArticoliPerAgenteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ElencoProvvigioniBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents ElencoProvvigioniTableAdapter As DataSet1TableAdapters.ElencoProvvigioniTableAdapter
    Friend WithEvents PanSceltaColonne As Panel
    Friend WithEvents panReport As Panel
    Friend WithEvents chk_Cliente As CheckBox
    Friend WithEvents chk_Agente As CheckBox
    Friend WithEvents chkTotImponibileDOc As CheckBox
    Friend WithEvents DTArticoliPerAgenteBindingSource As BindingSource
    Friend WithEvents rptElencoProvv As Microsoft.Reporting.WinForms.ReportViewer
End Class
