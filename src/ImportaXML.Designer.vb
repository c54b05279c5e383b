<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportaXML
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo per la pulitura della lista dei componenti.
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
        Me.lblCartella = New System.Windows.Forms.Label()
        Me.txtCartella = New System.Windows.Forms.TextBox()
        Me.btnSfoglia = New System.Windows.Forms.Button()
        Me.dgFileXML = New System.Windows.Forms.DataGridView()
        Me.col_Percorso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnImporta = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        CType(Me.dgFileXML, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCartella
        '
        Me.lblCartella.Location = New System.Drawing.Point(8, 12)
        Me.lblCartella.Name = "lblCartella"
        Me.lblCartella.AutoSize = True
        Me.lblCartella.Text = "Cartella"
        '
        'txtCartella
        '
        Me.txtCartella.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCartella.Location = New System.Drawing.Point(60, 8)
        Me.txtCartella.Name = "txtCartella"
        Me.txtCartella.Size = New System.Drawing.Size(430, 20)
        Me.txtCartella.TabIndex = 0
        Me.txtCartella.ReadOnly = True
        '
        'btnSfoglia
        '
        Me.btnSfoglia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSfoglia.Location = New System.Drawing.Point(496, 6)
        Me.btnSfoglia.Name = "btnSfoglia"
        Me.btnSfoglia.Size = New System.Drawing.Size(88, 24)
        Me.btnSfoglia.UseVisualStyleBackColor = True
        Me.btnSfoglia.TabIndex = 1
        Me.btnSfoglia.Text = "Sfoglia..."
        '
        'dgFileXML
        '
        Me.dgFileXML.AllowUserToAddRows = False
        Me.dgFileXML.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileXML.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Percorso, Me.col_NomeFile, Me.col_Data})
        Me.dgFileXML.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgFileXML.Location = New System.Drawing.Point(8, 36)
        Me.dgFileXML.Name = "dgFileXML"
        Me.dgFileXML.Size = New System.Drawing.Size(576, 300)
        Me.dgFileXML.ReadOnly = True
        Me.dgFileXML.RowHeadersVisible = False
        Me.dgFileXML.MultiSelect = False
        Me.dgFileXML.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'col_Percorso
        '
        Me.col_Percorso.HeaderText = "Percorso"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.Visible = False
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "File"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'col_Data
        '
        Me.col_Data.HeaderText = "Data"
        Me.col_Data.Name = "col_Data"
        Me.col_Data.Width = 120
        '
        'btnImporta
        '
        Me.btnImporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImporta.Location = New System.Drawing.Point(404, 344)
        Me.btnImporta.Name = "btnImporta"
        Me.btnImporta.Size = New System.Drawing.Size(88, 28)
        Me.btnImporta.UseVisualStyleBackColor = True
        Me.btnImporta.TabIndex = 3
        Me.btnImporta.Text = "Importa"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.Location = New System.Drawing.Point(496, 344)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(88, 28)
        Me.btnChiudi.UseVisualStyleBackColor = True
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'ImportaXML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 380)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnImporta)
        Me.Controls.Add(Me.dgFileXML)
        Me.Controls.Add(Me.btnSfoglia)
        Me.Controls.Add(Me.txtCartella)
        Me.Controls.Add(Me.lblCartella)
        Me.Name = "ImportaXML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importa fatture XML"
        CType(Me.dgFileXML, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblCartella As System.Windows.Forms.Label
    Friend WithEvents txtCartella As System.Windows.Forms.TextBox
    Friend WithEvents btnSfoglia As System.Windows.Forms.Button
    Friend WithEvents dgFileXML As System.Windows.Forms.DataGridView
    Friend WithEvents col_Percorso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NomeFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnImporta As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
End Class
