<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Elenco_ComuniRegistrati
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
        Me.lblCerca = New System.Windows.Forms.Label()
        Me.txtCercaComune = New System.Windows.Forms.TextBox()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.col_IDComune = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Comune = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CAP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sigla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Provincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Regione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCerca
        '
        Me.lblCerca.Location = New System.Drawing.Point(6, 11)
        Me.lblCerca.Name = "lblCerca"
        Me.lblCerca.AutoSize = True
        Me.lblCerca.Text = "Cerca comune"
        '
        'txtCercaComune
        '
        Me.txtCercaComune.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCercaComune.Location = New System.Drawing.Point(90, 8)
        Me.txtCercaComune.Name = "txtCercaComune"
        Me.txtCercaComune.Size = New System.Drawing.Size(300, 20)
        Me.txtCercaComune.TabIndex = 0
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDComune, Me.col_Comune, Me.col_CAP, Me.col_Sigla, Me.col_Provincia, Me.col_Regione})
        Me.dgElenco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgElenco.Location = New System.Drawing.Point(4, 34)
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.Size = New System.Drawing.Size(560, 330)
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.MultiSelect = False
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'col_IDComune
        '
        Me.col_IDComune.HeaderText = "IDComune"
        Me.col_IDComune.DataPropertyName = "IDComune"
        Me.col_IDComune.Name = "col_IDComune"
        Me.col_IDComune.Visible = False
        '
        'col_Comune
        '
        Me.col_Comune.HeaderText = "Comune"
        Me.col_Comune.DataPropertyName = "Comune"
        Me.col_Comune.Name = "col_Comune"
        Me.col_Comune.Width = 200
        '
        'col_CAP
        '
        Me.col_CAP.HeaderText = "CAP"
        Me.col_CAP.DataPropertyName = "CAP"
        Me.col_CAP.Name = "col_CAP"
        Me.col_CAP.Width = 60
        '
        'col_Sigla
        '
        Me.col_Sigla.HeaderText = "Prov."
        Me.col_Sigla.DataPropertyName = "Sigla"
        Me.col_Sigla.Name = "col_Sigla"
        Me.col_Sigla.Width = 40
        '
        'col_Provincia
        '
        Me.col_Provincia.HeaderText = "Provincia"
        Me.col_Provincia.DataPropertyName = "Provincia"
        Me.col_Provincia.Name = "col_Provincia"
        Me.col_Provincia.Width = 120
        '
        'col_Regione
        '
        Me.col_Regione.HeaderText = "Regione"
        Me.col_Regione.DataPropertyName = "Regione"
        Me.col_Regione.Name = "col_Regione"
        Me.col_Regione.Width = 120
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.Location = New System.Drawing.Point(384, 370)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(88, 28)
        Me.btnConferma.UseVisualStyleBackColor = True
        Me.btnConferma.TabIndex = 2
        Me.btnConferma.Text = "Conferma"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.Location = New System.Drawing.Point(476, 370)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(88, 28)
        Me.btnChiudi.UseVisualStyleBackColor = True
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Chiudi"
        '
        'Elenco_ComuniRegistrati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 404)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.dgElenco)
        Me.Controls.Add(Me.txtCercaComune)
        Me.Controls.Add(Me.lblCerca)
        Me.Name = "Elenco_ComuniRegistrati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Comuni Registrati"
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblCerca As System.Windows.Forms.Label
    Friend WithEvents txtCercaComune As System.Windows.Forms.TextBox
    Friend WithEvents dgElenco As System.Windows.Forms.DataGridView
    Friend WithEvents col_IDComune As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Comune As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CAP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sigla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Provincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Regione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnConferma As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
End Class
