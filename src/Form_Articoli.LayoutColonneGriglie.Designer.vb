Partial Class Form_Articoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Articoli))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn72.HeaderText = "IDCategoria"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Visible = False
        DataGridViewCellStyle71.Format = "N1"
        DataGridViewCellStyle71.NullValue = "0"
        Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn73.HeaderText = "IDTipologia"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Visible = False
        Me.DataGridViewTextBoxColumn73.Width = 60
        DataGridViewCellStyle72.Format = "N1"
        DataGridViewCellStyle72.NullValue = "0"
        Me.DataGridViewTextBoxColumn74.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn74.HeaderText = "Fornitore"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Visible = False
        Me.DataGridViewTextBoxColumn74.Width = 140
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "IDArticolo"
        DataGridViewCellStyle74.Format = "N1"
        DataGridViewCellStyle74.NullValue = "0"
        Me.DataGridViewTextBoxColumn75.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataGridViewTextBoxColumn75.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        Me.DataGridViewTextBoxColumn75.Visible = False
        Me.DataGridViewTextBoxColumn75.Width = 60
        Me.DataGridViewTextBoxColumn76.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "SerialeLotto"
        DataGridViewCellStyle75.Format = "N1"
        DataGridViewCellStyle75.NullValue = "0"
        Me.DataGridViewTextBoxColumn76.DefaultCellStyle = DataGridViewCellStyle75
        Me.DataGridViewTextBoxColumn76.HeaderText = "Lotto"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Visible = False
        Me.DataGridViewTextBoxColumn77.DataPropertyName = "UM"
        DataGridViewCellStyle76.Format = "N1"
        DataGridViewCellStyle76.NullValue = "0"
        Me.DataGridViewTextBoxColumn77.DefaultCellStyle = DataGridViewCellStyle76
        Me.DataGridViewTextBoxColumn77.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Visible = False
        Me.DataGridViewTextBoxColumn77.Width = 50
        Me.DataGridViewTextBoxColumn78.DataPropertyName = "Giacenza"
        DataGridViewCellStyle77.Format = "N2"
        DataGridViewCellStyle77.NullValue = "0"
        Me.DataGridViewTextBoxColumn78.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataGridViewTextBoxColumn78.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Visible = False
        Me.DataGridViewTextBoxColumn78.Width = 60
        Me.DataGridViewTextBoxColumn79.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "Scadenza"
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle78.Format = "d"
        DataGridViewCellStyle78.NullValue = Nothing
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn79.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn79.HeaderText = "Scadenza"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Visible = False
        Me.DataGridViewTextBoxColumn80.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "IDAnagraficaFornitore"
        Me.DataGridViewTextBoxColumn80.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Visible = False
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "DataProduzioneLotto"
        DataGridViewCellStyle80.Format = "d"
        Me.DataGridViewTextBoxColumn81.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataGridViewTextBoxColumn81.HeaderText = "Data Produzione"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Visible = False
        Me.DataGridViewTextBoxColumn81.Width = 60
        Me.DataGridViewTextBoxColumn82.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle81.Format = "d"
        DataGridViewCellStyle81.NullValue = Nothing
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn82.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn82.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Visible = False
        Me.DataGridViewTextBoxColumn83.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn83.DataPropertyName = "IdFornitoreRiferimento"
        DataGridViewCellStyle82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle82.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle82.Format = "d"
        DataGridViewCellStyle82.NullValue = Nothing
        DataGridViewCellStyle82.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn83.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn83.HeaderText = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.Visible = False
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "NomeFornitoreRiferimento"
        DataGridViewCellStyle83.Format = "d"
        Me.DataGridViewTextBoxColumn84.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataGridViewTextBoxColumn84.HeaderText = "Fornitore di Riferimento"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Visible = False
        Me.DataGridViewTextBoxColumn84.Width = 60
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle84.Format = "d"
        Me.DataGridViewTextBoxColumn85.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn85.HeaderText = "Ultimo Fornitore"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        Me.DataGridViewTextBoxColumn85.Visible = False
        Me.DataGridViewTextBoxColumn85.Width = 120
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "IdFornitoreRiferimento"
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle85.Format = "d"
        DataGridViewCellStyle85.NullValue = Nothing
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn86.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn86.HeaderText = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Visible = False
        Me.DataGridViewTextBoxColumn86.Width = 120
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "NomeFornitoreRiferimento"
        DataGridViewCellStyle86.Format = "d"
        Me.DataGridViewTextBoxColumn87.DefaultCellStyle = DataGridViewCellStyle86
        Me.DataGridViewTextBoxColumn87.HeaderText = "Fornitore di Riferimento"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Visible = False
        Me.DataGridViewTextBoxColumn88.DataPropertyName = "NomeFornitoreRiferimento"
        DataGridViewCellStyle73.Format = "d"
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn88.HeaderText = "Fornitore di Riferimento"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        Me.DataGridViewTextBoxColumn88.Visible = False
        Me.DataGridViewTextBoxColumn88.Width = 120
        Me.DataGridViewTextBoxColumn89.DataPropertyName = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn89.HeaderText = "IdFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.ReadOnly = True
        Me.DataGridViewTextBoxColumn89.Visible = False
        Me.DataGridViewTextBoxColumn89.Width = 120
        Me.DataGridViewTextBoxColumn90.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn90.HeaderText = "Fornitore di Riferimento"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.ReadOnly = True
        Me.DataGridViewTextBoxColumn90.Visible = False
        Me.DataGridViewTextBoxColumn91.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn91.HeaderText = "Fornitore di Riferimento"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.ReadOnly = True
        Me.DataGridViewTextBoxColumn91.Visible = False
        Me.DataGridViewTextBoxColumn91.Width = 60
        Me.DataGridViewTextBoxColumn93.DataPropertyName = "Id_Attributo"
        Me.DataGridViewTextBoxColumn93.HeaderText = "Id_Attributo"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.Visible = False
        Me.DataGridViewTextBoxColumn93.Width = 80
        Me.DataGridViewTextBoxColumn94.DataPropertyName = "Barcode"
        Me.DataGridViewTextBoxColumn94.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.Visible = False
        Me.DataGridViewTextBoxColumn94.Width = 80
        Me.DataGridViewTextBoxColumn95.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn95.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn95.HeaderText = "Nome file immagine"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.ReadOnly = True
        Me.DataGridViewTextBoxColumn95.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn95.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn95.Visible = False
        Me.DataGridViewTextBoxColumn96.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn96.DataPropertyName = "path"
        Me.DataGridViewTextBoxColumn96.HeaderText = "Percorso file"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.ReadOnly = True
        Me.DataGridViewTextBoxColumn96.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn96.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn96.Visible = False
        Me.IDArticoloDataGridViewTextBoxColumn.DataPropertyName = "IDArticolo"
        Me.IDArticoloDataGridViewTextBoxColumn.HeaderText = "IDArticolo"
        Me.IDArticoloDataGridViewTextBoxColumn.Name = "IDArticoloDataGridViewTextBoxColumn"
        Me.IDArticoloDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDArticoloDataGridViewTextBoxColumn.Visible = False
        Me.CodiceArticoloDataGridViewTextBoxColumn.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticoloDataGridViewTextBoxColumn.HeaderText = "CodiceArticolo"
        Me.CodiceArticoloDataGridViewTextBoxColumn.Name = "CodiceArticoloDataGridViewTextBoxColumn"
        Me.Categoria.DataPropertyName = "Categoria"
        Me.Categoria.HeaderText = "Categoria"
        Me.Categoria.Name = "Categoria"
        Me.DescrizioneDataGridViewTextBoxColumn.DataPropertyName = "Descrizione"
        Me.DescrizioneDataGridViewTextBoxColumn.HeaderText = "Descrizione"
        Me.DescrizioneDataGridViewTextBoxColumn.Name = "DescrizioneDataGridViewTextBoxColumn"
        Me.IDArticoloDataGridViewTextBoxColumn1.DataPropertyName = "IDArticolo"
        Me.IDArticoloDataGridViewTextBoxColumn1.HeaderText = "IDArticolo"
        Me.IDArticoloDataGridViewTextBoxColumn1.Name = "IDArticoloDataGridViewTextBoxColumn1"
        Me.IDArticoloDataGridViewTextBoxColumn1.ReadOnly = True
        Me.CodiceArticoloDataGridViewTextBoxColumn1.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticoloDataGridViewTextBoxColumn1.HeaderText = "CodiceArticolo"
        Me.CodiceArticoloDataGridViewTextBoxColumn1.Name = "CodiceArticoloDataGridViewTextBoxColumn1"
        Me.CategoriaDataGridViewTextBoxColumn.DataPropertyName = "Categoria"
        Me.CategoriaDataGridViewTextBoxColumn.HeaderText = "Categoria"
        Me.CategoriaDataGridViewTextBoxColumn.Name = "CategoriaDataGridViewTextBoxColumn"
        Me.DescrizioneDataGridViewTextBoxColumn1.DataPropertyName = "Descrizione"
        Me.DescrizioneDataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DescrizioneDataGridViewTextBoxColumn1.Name = "DescrizioneDataGridViewTextBoxColumn1"
        Me.UMDataGridViewTextBoxColumn.DataPropertyName = "UM"
        Me.UMDataGridViewTextBoxColumn.HeaderText = "UM"
        Me.UMDataGridViewTextBoxColumn.Name = "UMDataGridViewTextBoxColumn"
        Me.Column1.DataPropertyName = "IDArticolo"
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "CodiceArticolo"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Column2.DataPropertyName = "IDArticolo"
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        '
        'Form_Articoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1080, 701)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.Panel0)
        Me.Controls.Add(Me.TabPanello)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Articoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Articoli"
        Me.TabPanello.ResumeLayout(False)
        Me.TabInfo.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.pbFotoArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.panConversioneScaricoMagazzino.ResumeLayout(False)
        Me.panConversioneScaricoMagazzino.PerformLayout()
        Me.pan_qtaXColli.ResumeLayout(False)
        Me.pan_qtaXColli.PerformLayout()
        Me.pan_gestminFatt.ResumeLayout(False)
        Me.pan_gestminFatt.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.panMovimentiArticolo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabBarcode.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        CType(Me.dgBarcodeAssociati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCosti.ResumeLayout(False)
        Me.TabCosti.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.dgCostiFornitori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.ChartAndamentoCostoArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabListiniPrezzi.ResumeLayout(False)
        Me.TabListiniPrezzi.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.dgListiniPrezzi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContabilità.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabStatistiche.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgVendite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanTotaliAcquisto.ResumeLayout(False)
        Me.panVenduto.ResumeLayout(False)
        Me.panVenduto.PerformLayout()
        Me.panAcquistato.ResumeLayout(False)
        Me.panAcquistato.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.panED_DataRicerca.ResumeLayout(False)
        Me.gruppoFiltraVendite.ResumeLayout(False)
        Me.gruppoFiltraVendite.PerformLayout()
        Me.TabProduzione.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.dgElementiArtAss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.TabSerialiLotti.ResumeLayout(False)
        Me.TabSerialiLotti.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.pan_CostoEffettivo.ResumeLayout(False)
        Me.pan_CostoEffettivo.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        CType(Me.dgElencoSerialiLotti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTaglieEColori.ResumeLayout(False)
        Me.TabTaglieEColori.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        CType(Me.dgTaglieEColori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.TabPrestashop.ResumeLayout(False)
        Me.FlowPanelFiltri.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.panAssocVariantiSynero.ResumeLayout(False)
        Me.panAssocVariantiSynero.PerformLayout()
        Me.panProdottoCombinato.ResumeLayout(False)
        Me.panProdottoCombinato.PerformLayout()
        Me.panImpostaProdottiECategorie.ResumeLayout(False)
        Me.panImpostaProdottiECategorie.PerformLayout()
        Me.TabImmaginiProdotto.ResumeLayout(False)
        Me.TabImmaginiProdotto.PerformLayout()
        CType(Me.dgImmaginiProdotto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        CType(Me.picImageProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel0.ResumeLayout(False)
        Me.Panel0.PerformLayout()
        Me.ContextMenuRicerca.ResumeLayout(False)
        Me.panelPulsanti.ResumeLayout(False)
        Me.ContextMenuStampaEtichette.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
