<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSpese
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
        Me.dgGrid = New System.Windows.Forms.DataGridView()
        Me.IDSpesaDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.lblPrezzo = New System.Windows.Forms.Label()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.lblIva = New System.Windows.Forms.Label()
        Me.cmbCodiceIva = New System.Windows.Forms.ComboBox()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgGrid
        '
        Me.dgGrid.AllowUserToAddRows = False
        Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDSpesaDoc, Me.Descrizione, Me.Prezzo, Me.AliquotaIVA})
        Me.dgGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgGrid.Location = New System.Drawing.Point(2, 2)
        Me.dgGrid.Name = "dgGrid"
        Me.dgGrid.Size = New System.Drawing.Size(520, 290)
        Me.dgGrid.ReadOnly = True
        Me.dgGrid.RowHeadersVisible = False
        Me.dgGrid.MultiSelect = False
        Me.dgGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'IDSpesaDoc
        '
        Me.IDSpesaDoc.HeaderText = "IDSpesaDoc"
        Me.IDSpesaDoc.DataPropertyName = "IDSpesaDoc"
        Me.IDSpesaDoc.Name = "IDSpesaDoc"
        Me.IDSpesaDoc.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'Prezzo
        '
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.DataPropertyName = "Prezzo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.Width = 90
        Me.Prezzo.DefaultCellStyle.Format = "N2"
        '
        'AliquotaIVA
        '
        Me.AliquotaIVA.HeaderText = "Aliquota IVA"
        Me.AliquotaIVA.DataPropertyName = "AliquotaIVA"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.Width = 80
        Me.AliquotaIVA.DefaultCellStyle.Format = "N2"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDescrizione.Location = New System.Drawing.Point(5, 298)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizione.Location = New System.Drawing.Point(3, 314)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(270, 20)
        Me.txtDescrizione.TabIndex = 1
        '
        'lblPrezzo
        '
        Me.lblPrezzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPrezzo.Location = New System.Drawing.Point(280, 298)
        Me.lblPrezzo.Name = "lblPrezzo"
        Me.lblPrezzo.AutoSize = True
        Me.lblPrezzo.Text = "Prezzo"
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPrezzo.Location = New System.Drawing.Point(278, 314)
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(80, 20)
        Me.txtPrezzo.TabIndex = 2
        '
        'lblIva
        '
        Me.lblIva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblIva.Location = New System.Drawing.Point(366, 298)
        Me.lblIva.Name = "lblIva"
        Me.lblIva.AutoSize = True
        Me.lblIva.Text = "Codice IVA"
        '
        'cmbCodiceIva
        '
        Me.cmbCodiceIva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbCodiceIva.Location = New System.Drawing.Point(364, 313)
        Me.cmbCodiceIva.Name = "cmbCodiceIva"
        Me.cmbCodiceIva.Size = New System.Drawing.Size(156, 21)
        Me.cmbCodiceIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodiceIva.TabIndex = 3
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.Location = New System.Drawing.Point(3, 342)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(88, 28)
        Me.btnNuovo.UseVisualStyleBackColor = True
        Me.btnNuovo.TabIndex = 4
        Me.btnNuovo.Text = "Nuovo"
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInsert.Location = New System.Drawing.Point(95, 342)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(88, 28)
        Me.btnInsert.UseVisualStyleBackColor = True
        Me.btnInsert.TabIndex = 5
        Me.btnInsert.Text = "Salva"
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDel.Location = New System.Drawing.Point(187, 342)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(88, 28)
        Me.btnDel.UseVisualStyleBackColor = True
        Me.btnDel.TabIndex = 6
        Me.btnDel.Text = "Elimina"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(279, 342)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "Seleziona"
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.Location = New System.Drawing.Point(371, 342)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(88, 28)
        Me.btnEsci.UseVisualStyleBackColor = True
        Me.btnEsci.TabIndex = 8
        Me.btnEsci.Text = "Esci"
        '
        'DlgSpese
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 376)
        Me.Controls.Add(Me.btnEsci)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.btnNuovo)
        Me.Controls.Add(Me.cmbCodiceIva)
        Me.Controls.Add(Me.lblIva)
        Me.Controls.Add(Me.txtPrezzo)
        Me.Controls.Add(Me.lblPrezzo)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.lblDescrizione)
        Me.Controls.Add(Me.dgGrid)
        Me.Name = "DlgSpese"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spese Documento"
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgGrid As System.Windows.Forms.DataGridView
    Friend WithEvents IDSpesaDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AliquotaIVA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents lblPrezzo As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents lblIva As System.Windows.Forms.Label
    Friend WithEvents cmbCodiceIva As System.Windows.Forms.ComboBox
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
End Class
