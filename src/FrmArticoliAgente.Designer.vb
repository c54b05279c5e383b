<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArticoliAgente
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArticoliAgente))
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.dgProvvSuArticoli = New System.Windows.Forms.DataGridView()
        Me.col_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDAgente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_percProvv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Elimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cmbDescrArticolo = New System.Windows.Forms.ComboBox()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.txtPercProvvSuArt = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSelArticoli = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCloseF = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.dgProvvSuArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Elimina"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.img_del_in_dg
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 80
        '
        'dgProvvSuArticoli
        '
        Me.dgProvvSuArticoli.AllowUserToAddRows = False
        Me.dgProvvSuArticoli.AllowUserToDeleteRows = False
        Me.dgProvvSuArticoli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgProvvSuArticoli.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgProvvSuArticoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProvvSuArticoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_ID, Me.col_IDArticolo, Me.col_IDAgente, Me.col_CodiceArticolo, Me.col_Descrizione, Me.col_percProvv, Me.col_Elimina})
        Me.dgProvvSuArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgProvvSuArticoli.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgProvvSuArticoli.Location = New System.Drawing.Point(5, 88)
        Me.dgProvvSuArticoli.MultiSelect = False
        Me.dgProvvSuArticoli.Name = "dgProvvSuArticoli"
        Me.dgProvvSuArticoli.RowHeadersVisible = False
        Me.dgProvvSuArticoli.RowHeadersWidth = 4
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgProvvSuArticoli.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgProvvSuArticoli.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgProvvSuArticoli.RowTemplate.Height = 20
        Me.dgProvvSuArticoli.Size = New System.Drawing.Size(823, 463)
        Me.dgProvvSuArticoli.TabIndex = 681
        '
        'col_ID
        '
        Me.col_ID.DataPropertyName = "ID"
        Me.col_ID.HeaderText = "ID"
        Me.col_ID.Name = "col_ID"
        Me.col_ID.Visible = False
        '
        'col_IDArticolo
        '
        Me.col_IDArticolo.DataPropertyName = "IDArticolo"
        Me.col_IDArticolo.HeaderText = "IDArticolo"
        Me.col_IDArticolo.Name = "col_IDArticolo"
        Me.col_IDArticolo.Visible = False
        '
        'col_IDAgente
        '
        Me.col_IDAgente.DataPropertyName = "IDAgente"
        Me.col_IDAgente.HeaderText = "IDAgente"
        Me.col_IDAgente.Name = "col_IDAgente"
        Me.col_IDAgente.Visible = False
        '
        'col_CodiceArticolo
        '
        Me.col_CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.col_CodiceArticolo.HeaderText = "CodiceArticolo"
        Me.col_CodiceArticolo.Name = "col_CodiceArticolo"
        Me.col_CodiceArticolo.ReadOnly = True
        Me.col_CodiceArticolo.Width = 120
        '
        'col_Descrizione
        '
        Me.col_Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Descrizione.DataPropertyName = "Descrizione"
        Me.col_Descrizione.HeaderText = "Descrizione"
        Me.col_Descrizione.Name = "col_Descrizione"
        Me.col_Descrizione.ReadOnly = True
        '
        'col_percProvv
        '
        Me.col_percProvv.DataPropertyName = "percProvv"
        DataGridViewCellStyle2.Format = "N1"
        DataGridViewCellStyle2.NullValue = "0"
        Me.col_percProvv.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_percProvv.HeaderText = "percProvv"
        Me.col_percProvv.Name = "col_percProvv"
        '
        'col_Elimina
        '
        Me.col_Elimina.HeaderText = "Elimina"
        Me.col_Elimina.Image = My.Resources.Resources.img_del_in_dg
        Me.col_Elimina.Name = "col_Elimina"
        Me.col_Elimina.Width = 80
        '
        'cmbDescrArticolo
        '
        Me.cmbDescrArticolo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbDescrArticolo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDescrArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbDescrArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDescrArticolo.FormattingEnabled = True
        Me.cmbDescrArticolo.Location = New System.Drawing.Point(17, 38)
        Me.cmbDescrArticolo.Name = "cmbDescrArticolo"
        Me.cmbDescrArticolo.Size = New System.Drawing.Size(377, 21)
        Me.cmbDescrArticolo.TabIndex = 682
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtIDArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDArticolo.Location = New System.Drawing.Point(322, 21)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(66, 22)
        Me.txtIDArticolo.TabIndex = 683
        Me.txtIDArticolo.TabStop = False
        Me.txtIDArticolo.Visible = False
        '
        'txtPercProvvSuArt
        '
        Me.txtPercProvvSuArt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercProvvSuArt.Location = New System.Drawing.Point(441, 39)
        Me.txtPercProvvSuArt.Name = "txtPercProvvSuArt"
        Me.txtPercProvvSuArt.Size = New System.Drawing.Size(75, 22)
        Me.txtPercProvvSuArt.TabIndex = 685
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(435, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 31)
        Me.Label24.TabIndex = 686
        Me.Label24.Text = "% Provvigione su Articolo"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(17, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(109, 13)
        Me.Label17.TabIndex = 687
        Me.Label17.Text = "Descrizione Articolo"
        '
        'btnSelArticoli
        '
        Me.btnSelArticoli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelArticoli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelArticoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelArticoli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelArticoli.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelArticoli.Location = New System.Drawing.Point(397, 31)
        Me.btnSelArticoli.Name = "btnSelArticoli"
        Me.btnSelArticoli.Size = New System.Drawing.Size(30, 30)
        Me.btnSelArticoli.TabIndex = 688
        Me.btnSelArticoli.TabStop = False
        Me.btnSelArticoli.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnCloseF)
        Me.Panel2.Location = New System.Drawing.Point(5, 557)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(823, 45)
        Me.Panel2.TabIndex = 690
        '
        'btnCloseF
        '
        Me.btnCloseF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseF.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCloseF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCloseF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseF.ForeColor = System.Drawing.Color.Black
        Me.btnCloseF.Image = My.Resources.Resources.win10_exit_32px
        Me.btnCloseF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseF.Location = New System.Drawing.Point(705, 2)
        Me.btnCloseF.Name = "btnCloseF"
        Me.btnCloseF.Size = New System.Drawing.Size(110, 40)
        Me.btnCloseF.TabIndex = 894
        Me.btnCloseF.Text = "Chiudi"
        Me.btnCloseF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseF.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label115)
        Me.Panel1.Controls.Add(Me.btnAggiungiAlDoc)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(530, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(276, 59)
        Me.Panel1.TabIndex = 691
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(60, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 16)
        Me.Label1.TabIndex = 612
        Me.Label1.Text = "Clicca per Associare  all' Agente"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(3, 7)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(48, 13)
        Me.Label115.TabIndex = 706
        Me.Label115.Text = "Inserisci"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Image = My.Resources.Resources.w10_insert_32px
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(6, 23)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(43, 31)
        Me.btnAggiungiAlDoc.TabIndex = 705
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.cmbDescrArticolo)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.btnSelArticoli)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.txtPercProvvSuArt)
        Me.Panel3.Controls.Add(Me.txtIDArticolo)
        Me.Panel3.Location = New System.Drawing.Point(5, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(823, 76)
        Me.Panel3.TabIndex = 692
        '
        'FrmArticoliAgente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(832, 606)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgProvvSuArticoli)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmArticoliAgente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Articoli Agente"
        CType(Me.dgProvvSuArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents dgProvvSuArticoli As DataGridView
    Friend WithEvents cmbDescrArticolo As ComboBox
    Friend WithEvents txtIDArticolo As TextBox
    Friend WithEvents txtPercProvvSuArt As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents btnSelArticoli As Button
    Friend WithEvents col_ID As DataGridViewTextBoxColumn
    Friend WithEvents col_IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents col_IDAgente As DataGridViewTextBoxColumn
    Friend WithEvents col_CodiceArticolo As DataGridViewTextBoxColumn
    Friend WithEvents col_Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents col_percProvv As DataGridViewTextBoxColumn
    Friend WithEvents col_Elimina As DataGridViewImageColumn
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnCloseF As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents btnAggiungiAlDoc As Button
    Friend WithEvents Panel3 As Panel
End Class
