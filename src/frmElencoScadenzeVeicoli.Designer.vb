<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmElencoScadenzeVeicoli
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.lblTotScadenze = New System.Windows.Forms.Label()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.colEdit = New System.Windows.Forms.DataGridViewImageColumn()
        Me.txtInsGiorniAllaScad = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblInfoInScadenza = New System.Windows.Forms.Label()
        Me.colRifScadEntroIl = New System.Windows.Forms.Panel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDScadenzaVeicolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDVeicolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DataScadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoVeicolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Targa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.PanPulsanti.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtInsGiorniAllaScad)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(3, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(779, 37)
        Me.Panel1.TabIndex = 730
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(22, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(289, 30)
        Me.Label1.TabIndex = 729
        Me.Label1.Text = "ELENCO SCADENZE VEICOLO"
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPulsanti.Controls.Add(Me.lblTotScadenze)
        Me.PanPulsanti.Controls.Add(Me.btnDel)
        Me.PanPulsanti.Controls.Add(Me.btnEsci)
        Me.PanPulsanti.Location = New System.Drawing.Point(3, 515)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(779, 46)
        Me.PanPulsanti.TabIndex = 731
        '
        'lblTotScadenze
        '
        Me.lblTotScadenze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotScadenze.AutoSize = True
        Me.lblTotScadenze.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotScadenze.ForeColor = System.Drawing.Color.White
        Me.lblTotScadenze.Location = New System.Drawing.Point(11, 2)
        Me.lblTotScadenze.Name = "lblTotScadenze"
        Me.lblTotScadenze.Size = New System.Drawing.Size(93, 17)
        Me.lblTotScadenze.TabIndex = 626
        Me.lblTotScadenze.Text = "Tot. Scadenze:"
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Image = My.Resources.Resources.w10_trash_32px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(539, 2)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(120, 40)
        Me.btnDel.TabIndex = 10
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.Color.Black
        Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(659, 2)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 11
        Me.btnEsci.Text = "Chiudi"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDScadenzaVeicolo, Me.col_IDVeicolo, Me.colEdit, Me.col_DataScadenza, Me.col_Descrizione, Me.col_TipoVeicolo, Me.col_Targa})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Location = New System.Drawing.Point(3, 50)
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersWidth = 30
        Me.dgElenco.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.dgElenco.Size = New System.Drawing.Size(779, 420)
        Me.dgElenco.TabIndex = 732
        '
        'colEdit
        '
        Me.colEdit.HeaderText = "Dettagli Veicolo"
        Me.colEdit.Image = My.Resources.Resources.edita_InRiga
        Me.colEdit.Name = "colEdit"
        Me.colEdit.ReadOnly = True
        '
        'txtInsGiorniAllaScad
        '
        Me.txtInsGiorniAllaScad.Location = New System.Drawing.Point(539, 6)
        Me.txtInsGiorniAllaScad.Name = "txtInsGiorniAllaScad"
        Me.txtInsGiorniAllaScad.Size = New System.Drawing.Size(100, 22)
        Me.txtInsGiorniAllaScad.TabIndex = 730
        Me.txtInsGiorniAllaScad.Text = "10"
        Me.txtInsGiorniAllaScad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(412, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 731
        Me.Label2.Text = "N.GIorni alla scadenza"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(31, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 822
        Me.Label3.Text = "= Scadute"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(10, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(18, 18)
        Me.Panel3.TabIndex = 821
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.lblInfoInScadenza)
        Me.Panel2.Controls.Add(Me.colRifScadEntroIl)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(3, 476)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 30)
        Me.Panel2.TabIndex = 733
        '
        'lblInfoInScadenza
        '
        Me.lblInfoInScadenza.AutoSize = True
        Me.lblInfoInScadenza.ForeColor = System.Drawing.Color.Black
        Me.lblInfoInScadenza.Location = New System.Drawing.Point(135, 9)
        Me.lblInfoInScadenza.Name = "lblInfoInScadenza"
        Me.lblInfoInScadenza.Size = New System.Drawing.Size(109, 13)
        Me.lblInfoInScadenza.TabIndex = 824
        Me.lblInfoInScadenza.Text = "= In scadenza entro"
        '
        'colRifScadEntroIl
        '
        Me.colRifScadEntroIl.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.colRifScadEntroIl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colRifScadEntroIl.Location = New System.Drawing.Point(114, 6)
        Me.colRifScadEntroIl.Name = "colRifScadEntroIl"
        Me.colRifScadEntroIl.Size = New System.Drawing.Size(18, 18)
        Me.colRifScadEntroIl.TabIndex = 823
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDScadenzaVeicolo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDScadenza"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DataScadenza"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "DataScadenza"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descrizione"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn4.HeaderText = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Targa"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Targa"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Targa"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Targa"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'col_IDScadenzaVeicolo
        '
        Me.col_IDScadenzaVeicolo.DataPropertyName = "IDScadenzaVeicolo"
        Me.col_IDScadenzaVeicolo.HeaderText = "IDScadenza"
        Me.col_IDScadenzaVeicolo.Name = "col_IDScadenzaVeicolo"
        Me.col_IDScadenzaVeicolo.ReadOnly = True
        Me.col_IDScadenzaVeicolo.Visible = False
        '
        'col_IDVeicolo
        '
        Me.col_IDVeicolo.DataPropertyName = "IDVeicolo"
        Me.col_IDVeicolo.HeaderText = "IDVeicolo"
        Me.col_IDVeicolo.Name = "col_IDVeicolo"
        Me.col_IDVeicolo.ReadOnly = True
        Me.col_IDVeicolo.Visible = False
        '
        'col_DataScadenza
        '
        Me.col_DataScadenza.DataPropertyName = "DataScadenza"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.col_DataScadenza.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_DataScadenza.HeaderText = "DataScadenza"
        Me.col_DataScadenza.Name = "col_DataScadenza"
        Me.col_DataScadenza.ReadOnly = True
        '
        'col_Descrizione
        '
        Me.col_Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Descrizione.DataPropertyName = "Descrizione"
        Me.col_Descrizione.HeaderText = "Descrizione"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.ReadOnly = True
        '
        'col_TipoVeicolo
        '
        Me.col_TipoVeicolo.DataPropertyName = "TipoVeicolo"
        Me.col_TipoVeicolo.HeaderText = "TipoVeicolo"
        Me.col_TipoVeicolo.Name = "col_TipoVeicolo"
        Me.col_TipoVeicolo.ReadOnly = True
        '
        'col_Targa
        '
        Me.col_Targa.DataPropertyName = "Targa"
        Me.col_Targa.HeaderText = "Targa"
        Me.col_Targa.Name = "col_Targa"
        Me.col_Targa.ReadOnly = True
        '
        'frmElencoScadenzeVeicoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgElenco)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeBox = False
        Me.Name = "frmElencoScadenzeVeicoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Scadenze Veicoli"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanPulsanti.PerformLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanPulsanti As System.Windows.Forms.Panel
    Friend WithEvents lblTotScadenze As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents dgElenco As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDScadenzaVeicolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDVeicolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEdit As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents col_DataScadenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TipoVeicolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Targa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtInsGiorniAllaScad As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblInfoInScadenza As System.Windows.Forms.Label
    Friend WithEvents colRifScadEntroIl As System.Windows.Forms.Panel
End Class
