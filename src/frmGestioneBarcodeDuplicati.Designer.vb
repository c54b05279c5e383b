<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGestioneBarcodeDuplicati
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnPreviewPrint = New System.Windows.Forms.Button()
        Me.chkArticoliSenzaCodiceABarre = New System.Windows.Forms.CheckBox()
        Me.chkAggiornaFiltroDopoOgniModifica = New System.Windows.Forms.CheckBox()
        Me.chkArtBackup = New System.Windows.Forms.CheckBox()
        Me.btnAggiorna = New System.Windows.Forms.Button()
        Me.lblNumRec = New System.Windows.Forms.Label()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.lblArtok = New System.Windows.Forms.Label()
        Me.dgElencoBarcodeDuplicati = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGeneraBarcode = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NPezzi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipologia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBACK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_DeleteBarcode = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4.SuspendLayout()
        CType(Me.dgElencoBarcodeDuplicati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnPreviewPrint)
        Me.Panel4.Controls.Add(Me.chkArticoliSenzaCodiceABarre)
        Me.Panel4.Controls.Add(Me.chkAggiornaFiltroDopoOgniModifica)
        Me.Panel4.Controls.Add(Me.chkArtBackup)
        Me.Panel4.Controls.Add(Me.btnAggiorna)
        Me.Panel4.Controls.Add(Me.lblNumRec)
        Me.Panel4.Controls.Add(Me.btnEsci)
        Me.Panel4.Location = New System.Drawing.Point(2, 510)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1049, 44)
        Me.Panel4.TabIndex = 123
        '
        'btnPreviewPrint
        '
        Me.btnPreviewPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreviewPrint.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPreviewPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreviewPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreviewPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewPrint.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviewPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPreviewPrint.Image = My.Resources.Resources.w10_print_file_32px
        Me.btnPreviewPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreviewPrint.Location = New System.Drawing.Point(729, 3)
        Me.btnPreviewPrint.Name = "btnPreviewPrint"
        Me.btnPreviewPrint.Size = New System.Drawing.Size(100, 36)
        Me.btnPreviewPrint.TabIndex = 731
        Me.btnPreviewPrint.Text = "Stampa"
        Me.btnPreviewPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreviewPrint.UseVisualStyleBackColor = False
        Me.btnPreviewPrint.Visible = False
        '
        'chkArticoliSenzaCodiceABarre
        '
        Me.chkArticoliSenzaCodiceABarre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkArticoliSenzaCodiceABarre.AutoSize = True
        Me.chkArticoliSenzaCodiceABarre.BackColor = System.Drawing.Color.Transparent
        Me.chkArticoliSenzaCodiceABarre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArticoliSenzaCodiceABarre.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.chkArticoliSenzaCodiceABarre.ForeColor = System.Drawing.Color.White
        Me.chkArticoliSenzaCodiceABarre.Location = New System.Drawing.Point(206, 25)
        Me.chkArticoliSenzaCodiceABarre.Name = "chkArticoliSenzaCodiceABarre"
        Me.chkArticoliSenzaCodiceABarre.Size = New System.Drawing.Size(210, 19)
        Me.chkArticoliSenzaCodiceABarre.TabIndex = 730
        Me.chkArticoliSenzaCodiceABarre.Text = "Mostra Articoli senza codice a barre"
        Me.chkArticoliSenzaCodiceABarre.UseVisualStyleBackColor = False
        '
        'chkAggiornaFiltroDopoOgniModifica
        '
        Me.chkAggiornaFiltroDopoOgniModifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAggiornaFiltroDopoOgniModifica.AutoSize = True
        Me.chkAggiornaFiltroDopoOgniModifica.BackColor = System.Drawing.Color.Transparent
        Me.chkAggiornaFiltroDopoOgniModifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAggiornaFiltroDopoOgniModifica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.chkAggiornaFiltroDopoOgniModifica.ForeColor = System.Drawing.Color.White
        Me.chkAggiornaFiltroDopoOgniModifica.Location = New System.Drawing.Point(443, 25)
        Me.chkAggiornaFiltroDopoOgniModifica.Name = "chkAggiornaFiltroDopoOgniModifica"
        Me.chkAggiornaFiltroDopoOgniModifica.Size = New System.Drawing.Size(219, 19)
        Me.chkAggiornaFiltroDopoOgniModifica.TabIndex = 729
        Me.chkAggiornaFiltroDopoOgniModifica.Text = "Aggiorna pagina dopo ogni modifica"
        Me.chkAggiornaFiltroDopoOgniModifica.UseVisualStyleBackColor = False
        '
        'chkArtBackup
        '
        Me.chkArtBackup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkArtBackup.AutoSize = True
        Me.chkArtBackup.BackColor = System.Drawing.Color.Transparent
        Me.chkArtBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkArtBackup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.chkArtBackup.ForeColor = System.Drawing.Color.White
        Me.chkArtBackup.Location = New System.Drawing.Point(13, 25)
        Me.chkArtBackup.Name = "chkArtBackup"
        Me.chkArtBackup.Size = New System.Drawing.Size(166, 19)
        Me.chkArtBackup.TabIndex = 728
        Me.chkArtBackup.Text = "Mostra solo Articoli Backup"
        Me.chkArtBackup.UseVisualStyleBackColor = False
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiorna.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiorna.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiorna.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiorna.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiorna.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiorna.ForeColor = System.Drawing.Color.Black
        Me.btnAggiorna.Image = My.Resources.Resources.w10_refresh_32px
        Me.btnAggiorna.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiorna.Location = New System.Drawing.Point(835, 3)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(100, 36)
        Me.btnAggiorna.TabIndex = 673
        Me.btnAggiorna.Text = "Aggiorna"
        Me.btnAggiorna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiorna.UseVisualStyleBackColor = False
        '
        'lblNumRec
        '
        Me.lblNumRec.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumRec.AutoSize = True
        Me.lblNumRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblNumRec.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRec.ForeColor = System.Drawing.Color.White
        Me.lblNumRec.Location = New System.Drawing.Point(10, 3)
        Me.lblNumRec.Name = "lblNumRec"
        Me.lblNumRec.Size = New System.Drawing.Size(100, 17)
        Me.lblNumRec.TabIndex = 672
        Me.lblNumRec.Text = "Numero Record:"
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
        Me.btnEsci.Location = New System.Drawing.Point(941, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 4
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'lblArtok
        '
        Me.lblArtok.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblArtok.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblArtok.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblArtok.ForeColor = System.Drawing.Color.White
        Me.lblArtok.Location = New System.Drawing.Point(2, 2)
        Me.lblArtok.Name = "lblArtok"
        Me.lblArtok.Size = New System.Drawing.Size(1049, 25)
        Me.lblArtok.TabIndex = 587
        Me.lblArtok.Text = "Elenco Codici a Barre duplicati"
        Me.lblArtok.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgElencoBarcodeDuplicati
        '
        Me.dgElencoBarcodeDuplicati.AllowUserToAddRows = False
        Me.dgElencoBarcodeDuplicati.AllowUserToDeleteRows = False
        Me.dgElencoBarcodeDuplicati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgElencoBarcodeDuplicati.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoBarcodeDuplicati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElencoBarcodeDuplicati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.IDArticolo, Me.Barcode, Me.colGeneraBarcode, Me.Descrizione, Me.Colore, Me.Taglia, Me.NPezzi, Me.Tipologia, Me.colBACK, Me.col_DeleteBarcode})
        Me.dgElencoBarcodeDuplicati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoBarcodeDuplicati.Location = New System.Drawing.Point(2, 30)
        Me.dgElencoBarcodeDuplicati.Name = "dgElencoBarcodeDuplicati"
        Me.dgElencoBarcodeDuplicati.ReadOnly = True
        Me.dgElencoBarcodeDuplicati.Size = New System.Drawing.Size(1049, 474)
        Me.dgElencoBarcodeDuplicati.TabIndex = 124
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 50
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Width = 80
        '
        'Barcode
        '
        Me.Barcode.DataPropertyName = "Barcode"
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.ReadOnly = True
        '
        'colGeneraBarcode
        '
        Me.colGeneraBarcode.Description = "Genera un nuovo Barcode"
        Me.colGeneraBarcode.HeaderText = "Genera Barcode"
        Me.colGeneraBarcode.Image = My.Resources.Resources.w10_settings_22px
        Me.colGeneraBarcode.Name = "colGeneraBarcode"
        Me.colGeneraBarcode.ReadOnly = True
        Me.colGeneraBarcode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colGeneraBarcode.ToolTipText = "Genera nuovo barcode"
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 180
        '
        'Colore
        '
        Me.Colore.DataPropertyName = "Colore"
        Me.Colore.HeaderText = "Colore"
        Me.Colore.Name = "Colore"
        Me.Colore.ReadOnly = True
        '
        'Taglia
        '
        Me.Taglia.DataPropertyName = "Taglia"
        Me.Taglia.HeaderText = "Taglia"
        Me.Taglia.Name = "Taglia"
        Me.Taglia.ReadOnly = True
        Me.Taglia.Width = 80
        '
        'NPezzi
        '
        Me.NPezzi.DataPropertyName = "NPezzi"
        Me.NPezzi.HeaderText = "NPezzi"
        Me.NPezzi.Name = "NPezzi"
        Me.NPezzi.ReadOnly = True
        Me.NPezzi.Width = 50
        '
        'Tipologia
        '
        Me.Tipologia.DataPropertyName = "Tipologia"
        Me.Tipologia.HeaderText = "Tipologia"
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.ReadOnly = True
        '
        'colBACK
        '
        Me.colBACK.DataPropertyName = "colBACK"
        Me.colBACK.HeaderText = "Art. Backup"
        Me.colBACK.Name = "colBACK"
        Me.colBACK.ReadOnly = True
        Me.colBACK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colBACK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colBACK.Width = 80
        '
        'col_DeleteBarcode
        '
        Me.col_DeleteBarcode.Description = "Elimina il record con barcode duplicato"
        Me.col_DeleteBarcode.HeaderText = "Elimina"
        Me.col_DeleteBarcode.Image = My.Resources.Resources.w10_trash_22px
        Me.col_DeleteBarcode.Name = "col_DeleteBarcode"
        Me.col_DeleteBarcode.ReadOnly = True
        Me.col_DeleteBarcode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_DeleteBarcode.ToolTipText = "Elimina il record duplicato"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Barcode"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Colore"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 180
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Taglia"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "NPezzi"
        Me.DataGridViewTextBoxColumn6.HeaderText = "NPezzi"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Tipologia"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Tipologia"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Art. Backup"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'frmGestioneBarcodeDuplicati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1053, 556)
        Me.Controls.Add(Me.lblArtok)
        Me.Controls.Add(Me.dgElencoBarcodeDuplicati)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmGestioneBarcodeDuplicati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dgElencoBarcodeDuplicati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblArtok As System.Windows.Forms.Label
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents dgElencoBarcodeDuplicati As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblNumRec As System.Windows.Forms.Label
    Friend WithEvents btnAggiorna As System.Windows.Forms.Button
    Friend WithEvents chkArtBackup As System.Windows.Forms.CheckBox
    Friend WithEvents chkAggiornaFiltroDopoOgniModifica As System.Windows.Forms.CheckBox
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGeneraBarcode As DataGridViewImageColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taglia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NPezzi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tipologia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBACK As DataGridViewCheckBoxColumn
    Friend WithEvents col_DeleteBarcode As DataGridViewImageColumn
    Friend WithEvents chkArticoliSenzaCodiceABarre As System.Windows.Forms.CheckBox
    Friend WithEvents btnPreviewPrint As System.Windows.Forms.Button
End Class
