<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class dlgPianoConti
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPianoConti))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.txtCercaXDescr = New System.Windows.Forms.TextBox()
        Me.panModFiltroDlgAnagrafica = New System.Windows.Forms.Panel()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.chkDisancora = New System.Windows.Forms.CheckBox()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panModFiltroDlgAnagrafica.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgElenco)
        Me.Panel1.Location = New System.Drawing.Point(2, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(415, 204)
        Me.Panel1.TabIndex = 1
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.BackgroundColor = System.Drawing.Color.White
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDTipoConto, Me.CodConto, Me.Descrizione})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElenco.GridColor = System.Drawing.Color.White
        Me.dgElenco.Location = New System.Drawing.Point(0, 0)
        Me.dgElenco.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dgElenco.MultiSelect = False
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.RowHeadersWidth = 4
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElenco.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElenco.Size = New System.Drawing.Size(415, 204)
        Me.dgElenco.TabIndex = 1
        '
        'txtCercaXDescr
        '
        Me.txtCercaXDescr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCercaXDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXDescr.Location = New System.Drawing.Point(0, 0)
        Me.txtCercaXDescr.Name = "txtCercaXDescr"
        Me.txtCercaXDescr.Size = New System.Drawing.Size(418, 22)
        Me.txtCercaXDescr.TabIndex = 0
        '
        'panModFiltroDlgAnagrafica
        '
        Me.panModFiltroDlgAnagrafica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panModFiltroDlgAnagrafica.Controls.Add(Me.opzCheContieneDescr)
        Me.panModFiltroDlgAnagrafica.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.panModFiltroDlgAnagrafica.Location = New System.Drawing.Point(4, 234)
        Me.panModFiltroDlgAnagrafica.Name = "panModFiltroDlgAnagrafica"
        Me.panModFiltroDlgAnagrafica.Size = New System.Drawing.Size(199, 22)
        Me.panModFiltroDlgAnagrafica.TabIndex = 746
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(103, 3)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneDescr.TabIndex = 666
        Me.opzCheContieneDescr.Text = "che contiene"
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(4, 3)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(93, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 665
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per"
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'chkDisancora
        '
        Me.chkDisancora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDisancora.AutoSize = True
        Me.chkDisancora.BackColor = System.Drawing.Color.Yellow
        Me.chkDisancora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkDisancora.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkDisancora.Location = New System.Drawing.Point(8, 260)
        Me.chkDisancora.Name = "chkDisancora"
        Me.chkDisancora.Size = New System.Drawing.Size(77, 17)
        Me.chkDisancora.TabIndex = 747
        Me.chkDisancora.Text = "Disancora"
        Me.chkDisancora.UseVisualStyleBackColor = False
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(242, 283)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(85, 30)
        Me.btnConferma.TabIndex = 755
        Me.btnConferma.Text = "Scegli"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.w10_exit_22px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(327, 283)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(85, 30)
        Me.btnChiudi.TabIndex = 754
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cod.Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Barcode"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'IDTipoConto
        '
        Me.IDTipoConto.DataPropertyName = "IDTipoConto"
        Me.IDTipoConto.HeaderText = "ID"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.ReadOnly = True
        Me.IDTipoConto.Visible = False
        Me.IDTipoConto.Width = 60
        '
        'CodConto
        '
        Me.CodConto.DataPropertyName = "CodConto"
        Me.CodConto.HeaderText = "Cod.Conto"
        Me.CodConto.Name = "CodConto"
        Me.CodConto.ReadOnly = True
        Me.CodConto.Width = 80
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'dlgPianoConti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(418, 319)
        Me.Controls.Add(Me.btnConferma)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.chkDisancora)
        Me.Controls.Add(Me.panModFiltroDlgAnagrafica)
        Me.Controls.Add(Me.txtCercaXDescr)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 20)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPianoConti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Inserimento manuale"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panModFiltroDlgAnagrafica.ResumeLayout(False)
        Me.panModFiltroDlgAnagrafica.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents dgElenco As DataGridView
    Friend WithEvents txtCercaXDescr As TextBox
    Friend WithEvents panModFiltroDlgAnagrafica As Panel
    Friend WithEvents opzCheContieneDescr As RadioButton
    Friend WithEvents opzCheiniziaPerDescr As RadioButton
    Friend WithEvents chkDisancora As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents IDTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents CodConto As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
End Class
