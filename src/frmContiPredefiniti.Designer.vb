<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContiPredefiniti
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContiPredefiniti))
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.IDAssoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipologia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SezioneBilancio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMastrino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperazioneAssociata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModifica = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnEsci)
        Me.Panel4.Location = New System.Drawing.Point(5, 543)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(834, 44)
        Me.Panel4.TabIndex = 726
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
        Me.btnEsci.Location = New System.Drawing.Point(726, 2)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 4
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.dgElenco.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgElenco.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDAssoc, Me.IDConto, Me.CodConto, Me.DescrizioneConto, Me.Tipologia, Me.SezioneBilancio, Me.TipoMastrino, Me.OperazioneAssociata, Me.colModifica})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Location = New System.Drawing.Point(5, 50)
        Me.dgElenco.MultiSelect = False
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElenco.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgElenco.RowHeadersWidth = 30
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElenco.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgElenco.Size = New System.Drawing.Size(834, 490)
        Me.dgElenco.TabIndex = 731
        '
        'IDAssoc
        '
        Me.IDAssoc.DataPropertyName = "IDAssoc"
        Me.IDAssoc.HeaderText = "IDAssoc"
        Me.IDAssoc.Name = "IDAssoc"
        Me.IDAssoc.ReadOnly = True
        Me.IDAssoc.Visible = False
        Me.IDAssoc.Width = 50
        '
        'IDConto
        '
        Me.IDConto.DataPropertyName = "IDConto"
        Me.IDConto.HeaderText = "IDConto"
        Me.IDConto.Name = "IDConto"
        Me.IDConto.ReadOnly = True
        Me.IDConto.Visible = False
        Me.IDConto.Width = 50
        '
        'CodConto
        '
        Me.CodConto.DataPropertyName = "CodConto"
        Me.CodConto.HeaderText = "CodConto"
        Me.CodConto.Name = "CodConto"
        Me.CodConto.ReadOnly = True
        Me.CodConto.Width = 80
        '
        'DescrizioneConto
        '
        Me.DescrizioneConto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescrizioneConto.DataPropertyName = "DescrizioneConto"
        Me.DescrizioneConto.HeaderText = "Descrizione Conto"
        Me.DescrizioneConto.Name = "DescrizioneConto"
        Me.DescrizioneConto.ReadOnly = True
        '
        'Tipologia
        '
        Me.Tipologia.DataPropertyName = "Tipologia"
        Me.Tipologia.HeaderText = "Tipologia"
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.ReadOnly = True
        Me.Tipologia.Width = 70
        '
        'SezioneBilancio
        '
        Me.SezioneBilancio.DataPropertyName = "SezioneBilancio"
        Me.SezioneBilancio.HeaderText = "Sez.Bilancio"
        Me.SezioneBilancio.Name = "SezioneBilancio"
        Me.SezioneBilancio.ReadOnly = True
        Me.SezioneBilancio.Visible = False
        Me.SezioneBilancio.Width = 80
        '
        'TipoMastrino
        '
        Me.TipoMastrino.DataPropertyName = "TipoMastrino"
        Me.TipoMastrino.HeaderText = "Tipo Mastrino"
        Me.TipoMastrino.Name = "TipoMastrino"
        Me.TipoMastrino.ReadOnly = True
        Me.TipoMastrino.Visible = False
        Me.TipoMastrino.Width = 80
        '
        'OperazioneAssociata
        '
        Me.OperazioneAssociata.DataPropertyName = "OperazioneAssociata"
        Me.OperazioneAssociata.HeaderText = "Operazione Associata"
        Me.OperazioneAssociata.Name = "OperazioneAssociata"
        Me.OperazioneAssociata.ReadOnly = True
        Me.OperazioneAssociata.Width = 260
        '
        'colModifica
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.NullValue = CType(resources.GetObject("DataGridViewCellStyle2.NullValue"), Object)
        Me.colModifica.DefaultCellStyle = DataGridViewCellStyle10
        Me.colModifica.HeaderText = "Modifica"
        Me.colModifica.Image = My.Resources.Resources.w10_edit_property_22px
        Me.colModifica.Name = "colModifica"
        Me.colModifica.ReadOnly = True
        Me.colModifica.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDAssoc"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDAssoc"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDConto"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDConto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CodConto"
        Me.DataGridViewTextBoxColumn3.HeaderText = "CodConto"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DescrizioneConto"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Descrizione Conto"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Tipologia"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "SezioneBilancio"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Sez.Bilancio"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TipoMastrino"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tipo Mastrino"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "OperazioneAssociata"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Operazione Associata"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(5, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(834, 44)
        Me.Panel1.TabIndex = 732
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tabella elenco conti predefiniti"
        '
        'frmContiPredefiniti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(843, 592)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgElenco)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContiPredefiniti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni contabili"
        Me.Panel4.ResumeLayout(False)
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnEsci As Button
    Friend WithEvents dgElenco As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents IDAssoc As DataGridViewTextBoxColumn
    Friend WithEvents IDConto As DataGridViewTextBoxColumn
    Friend WithEvents CodConto As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneConto As DataGridViewTextBoxColumn
    Friend WithEvents Tipologia As DataGridViewTextBoxColumn
    Friend WithEvents SezioneBilancio As DataGridViewTextBoxColumn
    Friend WithEvents TipoMastrino As DataGridViewTextBoxColumn
    Friend WithEvents OperazioneAssociata As DataGridViewTextBoxColumn
    Friend WithEvents colModifica As DataGridViewImageColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
End Class
