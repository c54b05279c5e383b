<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmElencoVeicoli
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblElencoVeicolireg = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.opzCheiniziaPer = New System.Windows.Forms.RadioButton()
        Me.opzCheContiene = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCercaXTarga = New System.Windows.Forms.TextBox()
        Me.dgElencoVeicoli = New System.Windows.Forms.DataGridView()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.btnSeleziona = New System.Windows.Forms.Button()
        Me.btnVisualizza = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.colModifica = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colElimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDVeicolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Targa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TipoVeicolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Telaio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Alimentazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Immatricolazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5.SuspendLayout()
        CType(Me.dgElencoVeicoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblElencoVeicolireg)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.opzCheiniziaPer)
        Me.Panel5.Controls.Add(Me.opzCheContiene)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.txtCercaXTarga)
        Me.Panel5.Location = New System.Drawing.Point(5, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1046, 64)
        Me.Panel5.TabIndex = 6
        '
        'lblElencoVeicolireg
        '
        Me.lblElencoVeicolireg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblElencoVeicolireg.AutoSize = True
        Me.lblElencoVeicolireg.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblElencoVeicolireg.Font = New System.Drawing.Font("Segoe UI", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElencoVeicolireg.ForeColor = System.Drawing.Color.White
        Me.lblElencoVeicolireg.Location = New System.Drawing.Point(754, 16)
        Me.lblElencoVeicolireg.Name = "lblElencoVeicolireg"
        Me.lblElencoVeicolireg.Size = New System.Drawing.Size(244, 30)
        Me.lblElencoVeicolireg.TabIndex = 528
        Me.lblElencoVeicolireg.Text = "Elenco veicoli registrati"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(3, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = " Filtri"
        '
        'opzCheiniziaPer
        '
        Me.opzCheiniziaPer.AutoSize = True
        Me.opzCheiniziaPer.Checked = True
        Me.opzCheiniziaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheiniziaPer.ForeColor = System.Drawing.Color.Black
        Me.opzCheiniziaPer.Location = New System.Drawing.Point(6, 20)
        Me.opzCheiniziaPer.Name = "opzCheiniziaPer"
        Me.opzCheiniziaPer.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPer.TabIndex = 7
        Me.opzCheiniziaPer.TabStop = True
        Me.opzCheiniziaPer.Text = "che inizia per..."
        Me.opzCheiniziaPer.UseVisualStyleBackColor = True
        '
        'opzCheContiene
        '
        Me.opzCheContiene.AutoSize = True
        Me.opzCheContiene.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContiene.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzCheContiene.ForeColor = System.Drawing.Color.Black
        Me.opzCheContiene.Location = New System.Drawing.Point(6, 43)
        Me.opzCheContiene.Name = "opzCheContiene"
        Me.opzCheContiene.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContiene.TabIndex = 8
        Me.opzCheContiene.Text = "che contiene..."
        Me.opzCheContiene.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(130, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 13)
        Me.Label19.TabIndex = 527
        Me.Label19.Text = "Filtra per N° Targa"
        '
        'txtCercaXTarga
        '
        Me.txtCercaXTarga.AcceptsReturn = True
        Me.txtCercaXTarga.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCercaXTarga.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCercaXTarga.Location = New System.Drawing.Point(130, 31)
        Me.txtCercaXTarga.Name = "txtCercaXTarga"
        Me.txtCercaXTarga.Size = New System.Drawing.Size(199, 22)
        Me.txtCercaXTarga.TabIndex = 3
        '
        'dgElencoVeicoli
        '
        Me.dgElencoVeicoli.AllowUserToAddRows = False
        Me.dgElencoVeicoli.AllowUserToDeleteRows = False
        Me.dgElencoVeicoli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgElencoVeicoli.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoVeicoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoVeicoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colModifica, Me.colElimina, Me.col_IDVeicolo, Me.col_Targa, Me.col_TipoVeicolo, Me.col_Telaio, Me.col_Alimentazione, Me.col_Immatricolazione})
        Me.dgElencoVeicoli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoVeicoli.Location = New System.Drawing.Point(4, 74)
        Me.dgElencoVeicoli.MultiSelect = False
        Me.dgElencoVeicoli.Name = "dgElencoVeicoli"
        Me.dgElencoVeicoli.ReadOnly = True
        Me.dgElencoVeicoli.RowHeadersVisible = False
        Me.dgElencoVeicoli.RowHeadersWidth = 4
        Me.dgElencoVeicoli.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgElencoVeicoli.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgElencoVeicoli.RowTemplate.Height = 20
        Me.dgElencoVeicoli.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoVeicoli.Size = New System.Drawing.Size(1046, 530)
        Me.dgElencoVeicoli.TabIndex = 9
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPulsanti.Controls.Add(Me.btnSeleziona)
        Me.PanPulsanti.Controls.Add(Me.btnVisualizza)
        Me.PanPulsanti.Controls.Add(Me.btnNuovo)
        Me.PanPulsanti.Controls.Add(Me.btnDel)
        Me.PanPulsanti.Controls.Add(Me.btnEsci)
        Me.PanPulsanti.Location = New System.Drawing.Point(4, 610)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(1046, 46)
        Me.PanPulsanti.TabIndex = 724
        '
        'btnSeleziona
        '
        Me.btnSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSeleziona.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSeleziona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleziona.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleziona.ForeColor = System.Drawing.Color.Black
        Me.btnSeleziona.Image = My.Resources.Resources.w10_checked_32px
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.Location = New System.Drawing.Point(7, 2)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(110, 40)
        Me.btnSeleziona.TabIndex = 893
        Me.btnSeleziona.TabStop = False
        Me.btnSeleziona.Text = "Seleziona"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.UseVisualStyleBackColor = False
        Me.btnSeleziona.Visible = False
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizza.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisualizza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisualizza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisualizza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizza.ForeColor = System.Drawing.Color.Black
        Me.btnVisualizza.Image = My.Resources.Resources.w10_viewallegato32
        Me.btnVisualizza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualizza.Location = New System.Drawing.Point(586, 2)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(110, 40)
        Me.btnVisualizza.TabIndex = 892
        Me.btnVisualizza.TabStop = False
        Me.btnVisualizza.Text = "Visualizza"
        Me.btnVisualizza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizza.UseVisualStyleBackColor = False
        '
        'btnNuovo
        '
        Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuovo.ForeColor = System.Drawing.Color.Black
        Me.btnNuovo.Image = My.Resources.Resources.w10_addNewCar_32px
        Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuovo.Location = New System.Drawing.Point(696, 2)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(110, 40)
        Me.btnNuovo.TabIndex = 891
        Me.btnNuovo.Text = "Nuovo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Veicolo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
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
        Me.btnDel.Location = New System.Drawing.Point(806, 2)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(120, 40)
        Me.btnDel.TabIndex = 890
        Me.btnDel.Text = "Elimina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Veicolo"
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
        Me.btnEsci.Location = New System.Drawing.Point(926, 2)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 40)
        Me.btnEsci.TabIndex = 889
        Me.btnEsci.Text = "Chiudi"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'colModifica
        '
        Me.colModifica.HeaderText = "Visualizza"
        Me.colModifica.Image = My.Resources.Resources.edita_InRiga
        Me.colModifica.Name = "colModifica"
        Me.colModifica.ReadOnly = True
        Me.colModifica.Width = 80
        '
        'colElimina
        '
        Me.colElimina.HeaderText = "Elimina"
        Me.colElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.colElimina.Name = "colElimina"
        Me.colElimina.ReadOnly = True
        Me.colElimina.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDVeicolo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Targa"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Targa"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn3.HeaderText = "TipoVeicolo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Telaio"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Telaio"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Alimentazione"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Alimentazione"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Immatricolazione"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Immatricolazione"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'col_IDVeicolo
        '
        Me.col_IDVeicolo.DataPropertyName = "IDVeicolo"
        Me.col_IDVeicolo.HeaderText = "ID"
        Me.col_IDVeicolo.Name = "col_IDVeicolo"
        Me.col_IDVeicolo.ReadOnly = True
        Me.col_IDVeicolo.Visible = False
        Me.col_IDVeicolo.Width = 60
        '
        'col_Targa
        '
        Me.col_Targa.DataPropertyName = "Targa"
        Me.col_Targa.HeaderText = "Targa"
        Me.col_Targa.Name = "col_Targa"
        Me.col_Targa.ReadOnly = True
        '
        'col_TipoVeicolo
        '
        Me.col_TipoVeicolo.DataPropertyName = "TipoVeicolo"
        Me.col_TipoVeicolo.HeaderText = "TipoVeicolo"
        Me.col_TipoVeicolo.Name = "col_TipoVeicolo"
        Me.col_TipoVeicolo.ReadOnly = True
        Me.col_TipoVeicolo.Width = 200
        '
        'col_Telaio
        '
        Me.col_Telaio.DataPropertyName = "Telaio"
        Me.col_Telaio.HeaderText = "Telaio"
        Me.col_Telaio.Name = "col_Telaio"
        Me.col_Telaio.ReadOnly = True
        Me.col_Telaio.Width = 120
        '
        'col_Alimentazione
        '
        Me.col_Alimentazione.DataPropertyName = "Alimentazione"
        Me.col_Alimentazione.HeaderText = "Alimentazione"
        Me.col_Alimentazione.Name = "col_Alimentazione"
        Me.col_Alimentazione.ReadOnly = True
        Me.col_Alimentazione.Width = 150
        '
        'col_Immatricolazione
        '
        Me.col_Immatricolazione.DataPropertyName = "Immatricolazione"
        Me.col_Immatricolazione.HeaderText = "Immatricolazione"
        Me.col_Immatricolazione.Name = "col_Immatricolazione"
        Me.col_Immatricolazione.ReadOnly = True
        Me.col_Immatricolazione.Width = 150
        '
        'frmElencoVeicoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1055, 661)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.dgElencoVeicoli)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmElencoVeicoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Veicoli"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dgElencoVeicoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPulsanti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents opzCheiniziaPer As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheContiene As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCercaXTarga As System.Windows.Forms.TextBox
    Friend WithEvents dgElencoVeicoli As System.Windows.Forms.DataGridView
    Friend WithEvents PanPulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents btnVisualizza As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblElencoVeicolireg As System.Windows.Forms.Label
    Friend WithEvents btnSeleziona As System.Windows.Forms.Button
    Friend WithEvents colModifica As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colElimina As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents col_IDVeicolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Targa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TipoVeicolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Telaio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Alimentazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Immatricolazione As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
