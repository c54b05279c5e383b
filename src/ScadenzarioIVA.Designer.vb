<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScadenzarioIVA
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
        Me.lblNr2 = New System.Windows.Forms.Label()
        Me.cmbNr2 = New System.Windows.Forms.ComboBox()
        Me.btnModifica = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dgScadenze = New System.Windows.Forms.DataGridView()
        Me.col_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Trimestre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataInizio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataFine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NumDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgScadenze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNr2
        '
        Me.lblNr2.Location = New System.Drawing.Point(8, 12)
        Me.lblNr2.Name = "lblNr2"
        Me.lblNr2.AutoSize = True
        Me.lblNr2.Text = "Numerazione secondaria"
        '
        'cmbNr2
        '
        Me.cmbNr2.Location = New System.Drawing.Point(150, 8)
        Me.cmbNr2.Name = "cmbNr2"
        Me.cmbNr2.Size = New System.Drawing.Size(160, 21)
        Me.cmbNr2.TabIndex = 0
        '
        'btnModifica
        '
        Me.btnModifica.Location = New System.Drawing.Point(320, 6)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(110, 24)
        Me.btnModifica.UseVisualStyleBackColor = True
        Me.btnModifica.TabIndex = 1
        Me.btnModifica.Text = "Imposta scadenza"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(436, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 24)
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Chiudi"
        '
        'dgScadenze
        '
        Me.dgScadenze.AllowUserToAddRows = False
        Me.dgScadenze.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgScadenze.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_ID, Me.col_Trimestre, Me.col_DataInizio, Me.col_DataFine, Me.col_NumDoc, Me.col_TotIva})
        Me.dgScadenze.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgScadenze.Location = New System.Drawing.Point(8, 40)
        Me.dgScadenze.Name = "dgScadenze"
        Me.dgScadenze.Size = New System.Drawing.Size(508, 180)
        Me.dgScadenze.ReadOnly = True
        Me.dgScadenze.RowHeadersVisible = False
        Me.dgScadenze.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgScadenze.MultiSelect = False
        '
        'col_ID
        '
        Me.col_ID.HeaderText = "ID"
        Me.col_ID.Name = "col_ID"
        Me.col_ID.Visible = False
        '
        'col_Trimestre
        '
        Me.col_Trimestre.HeaderText = "Trimestre"
        Me.col_Trimestre.Name = "col_Trimestre"
        Me.col_Trimestre.Width = 90
        '
        'col_DataInizio
        '
        Me.col_DataInizio.HeaderText = "Dal"
        Me.col_DataInizio.Name = "col_DataInizio"
        Me.col_DataInizio.Width = 80
        '
        'col_DataFine
        '
        Me.col_DataFine.HeaderText = "Al"
        Me.col_DataFine.Name = "col_DataFine"
        Me.col_DataFine.Width = 80
        '
        'col_NumDoc
        '
        Me.col_NumDoc.HeaderText = "N. documenti"
        Me.col_NumDoc.Name = "col_NumDoc"
        Me.col_NumDoc.Width = 80
        '
        'col_TotIva
        '
        Me.col_TotIva.HeaderText = "Totale IVA"
        Me.col_TotIva.Name = "col_TotIva"
        Me.col_TotIva.Width = 100
        Me.col_TotIva.DefaultCellStyle.Format = "N2"
        Me.col_TotIva.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        '
        'ScadenzarioIVA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 228)
        Me.Controls.Add(Me.dgScadenze)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnModifica)
        Me.Controls.Add(Me.cmbNr2)
        Me.Controls.Add(Me.lblNr2)
        Me.Name = "ScadenzarioIVA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scadenzario IVA"
        CType(Me.dgScadenze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblNr2 As System.Windows.Forms.Label
    Friend WithEvents cmbNr2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnModifica As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgScadenze As System.Windows.Forms.DataGridView
    Friend WithEvents col_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Trimestre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataInizio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataFine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NumDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TotIva As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
