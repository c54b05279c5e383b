Partial Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificare mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle177 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle178 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle179 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle180 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle181 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.opzStampaCodiceCliente.Text = "Stampa Cod. Cliente"
        Me.opzStampaCodiceCliente.UseVisualStyleBackColor = False
        Me.opzReportPredef.AutoSize = True
        Me.opzReportPredef.Checked = True
        Me.opzReportPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzReportPredef.ForeColor = System.Drawing.Color.DarkBlue
        Me.opzReportPredef.Location = New System.Drawing.Point(7, 44)
        Me.opzReportPredef.Name = "opzReportPredef"
        Me.opzReportPredef.Size = New System.Drawing.Size(74, 17)
        Me.opzReportPredef.TabIndex = 727
        Me.opzReportPredef.TabStop = True
        Me.opzReportPredef.Text = "Modello1"
        Me.opzReportPredef.UseVisualStyleBackColor = True
        '
        'opzReportFattAccPA
        '
        Me.opzReportFattAccPA.AutoSize = True
        Me.opzReportFattAccPA.BackColor = System.Drawing.Color.Transparent
        Me.opzReportFattAccPA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzReportFattAccPA.Location = New System.Drawing.Point(13, 314)
        Me.opzReportFattAccPA.Name = "opzReportFattAccPA"
        Me.opzReportFattAccPA.Size = New System.Drawing.Size(246, 17)
        Me.opzReportFattAccPA.TabIndex = 900
        Me.opzReportFattAccPA.Text = "Stampa Fattura Acc. Modello Partite Aperte"
        Me.opzReportFattAccPA.UseVisualStyleBackColor = False
        '
        'opzReportPredefColCategoria
        '
        Me.opzReportPredefColCategoria.AutoSize = True
        Me.opzReportPredefColCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzReportPredefColCategoria.ForeColor = System.Drawing.Color.DarkBlue
        Me.opzReportPredefColCategoria.Location = New System.Drawing.Point(7, 73)
        Me.opzReportPredefColCategoria.Name = "opzReportPredefColCategoria"
        Me.opzReportPredefColCategoria.Size = New System.Drawing.Size(74, 17)
        Me.opzReportPredefColCategoria.TabIndex = 728
        Me.opzReportPredefColCategoria.Text = "Modello2"
        Me.opzReportPredefColCategoria.UseVisualStyleBackColor = True
        '
        'chkStampaDestinazione
        '
        Me.chkStampaDestinazione.AutoSize = True
        Me.chkStampaDestinazione.BackColor = System.Drawing.Color.Transparent
        Me.chkStampaDestinazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkStampaDestinazione.Location = New System.Drawing.Point(13, 353)
        Me.chkStampaDestinazione.Name = "chkStampaDestinazione"
        Me.chkStampaDestinazione.Size = New System.Drawing.Size(134, 17)
        Me.chkStampaDestinazione.TabIndex = 899
        Me.chkStampaDestinazione.Text = "Stampa Destinazione"
        Me.chkStampaDestinazione.UseVisualStyleBackColor = False
        '
        'frecciaMod1
        '
        Me.frecciaMod1.AutoSize = True
        Me.frecciaMod1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecciaMod1.Location = New System.Drawing.Point(81, 46)
        Me.frecciaMod1.Name = "frecciaMod1"
        Me.frecciaMod1.Size = New System.Drawing.Size(18, 13)
        Me.frecciaMod1.TabIndex = 730
        Me.frecciaMod1.Text = "->"
        '
        'opzReportConNoteEstese
        '
        Me.opzReportConNoteEstese.AutoSize = True
        Me.opzReportConNoteEstese.BackColor = System.Drawing.Color.Transparent
        Me.opzReportConNoteEstese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzReportConNoteEstese.Location = New System.Drawing.Point(13, 392)
        Me.opzReportConNoteEstese.Name = "opzReportConNoteEstese"
        Me.opzReportConNoteEstese.Size = New System.Drawing.Size(194, 17)
        Me.opzReportConNoteEstese.TabIndex = 898
        Me.opzReportConNoteEstese.Text = "Stampa modello con Note Estese"
        Me.opzReportConNoteEstese.UseVisualStyleBackColor = False
        '
        'frecciaMod2
        '
        Me.frecciaMod2.AutoSize = True
        Me.frecciaMod2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecciaMod2.Location = New System.Drawing.Point(81, 75)
        Me.frecciaMod2.Name = "frecciaMod2"
        Me.frecciaMod2.Size = New System.Drawing.Size(18, 13)
        Me.frecciaMod2.TabIndex = 731
        Me.frecciaMod2.Text = "->"
        '
        'txtRowsEnter
        '
        Me.txtRowsEnter.Location = New System.Drawing.Point(545, 24)
        Me.txtRowsEnter.Name = "txtRowsEnter"
        Me.txtRowsEnter.Size = New System.Drawing.Size(100, 22)
        Me.txtRowsEnter.TabIndex = 897
        Me.txtRowsEnter.Visible = False
        '
        'opzStampaRatePagInFatt
        '
        Me.opzStampaRatePagInFatt.AutoSize = True
        Me.opzStampaRatePagInFatt.BackColor = System.Drawing.Color.Transparent
        Me.opzStampaRatePagInFatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaRatePagInFatt.Location = New System.Drawing.Point(13, 197)
        Me.opzStampaRatePagInFatt.Name = "opzStampaRatePagInFatt"
        Me.opzStampaRatePagInFatt.Size = New System.Drawing.Size(147, 17)
        Me.opzStampaRatePagInFatt.TabIndex = 732
        Me.opzStampaRatePagInFatt.Text = "Stampa Rate Pagamenti"
        Me.opzStampaRatePagInFatt.UseVisualStyleBackColor = False
        '
        'opzPreventiviVenditaMod4
        '
        Me.opzPreventiviVenditaMod4.AutoSize = True
        Me.opzPreventiviVenditaMod4.BackColor = System.Drawing.Color.Transparent
        Me.opzPreventiviVenditaMod4.Checked = True
        Me.opzPreventiviVenditaMod4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzPreventiviVenditaMod4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzPreventiviVenditaMod4.Location = New System.Drawing.Point(415, 236)
        Me.opzPreventiviVenditaMod4.Name = "opzPreventiviVenditaMod4"
        Me.opzPreventiviVenditaMod4.Size = New System.Drawing.Size(113, 17)
        Me.opzPreventiviVenditaMod4.TabIndex = 743
        Me.opzPreventiviVenditaMod4.Text = "Includi Preventivi"
        Me.opzPreventiviVenditaMod4.UseVisualStyleBackColor = False
        Me.opzPreventiviVenditaMod4.Visible = False
        '
        'opzModReport4
        '
        Me.opzModReport4.AutoSize = True
        Me.opzModReport4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzModReport4.ForeColor = System.Drawing.Color.DarkBlue
        Me.opzModReport4.Location = New System.Drawing.Point(7, 102)
        Me.opzModReport4.Name = "opzModReport4"
        Me.opzModReport4.Size = New System.Drawing.Size(74, 17)
        Me.opzModReport4.TabIndex = 733
        Me.opzModReport4.Text = "Modello3"
        Me.opzModReport4.UseVisualStyleBackColor = True
        '
        'opzOrdiniVenditaMod4
        '
        Me.opzOrdiniVenditaMod4.AutoSize = True
        Me.opzOrdiniVenditaMod4.BackColor = System.Drawing.Color.Transparent
        Me.opzOrdiniVenditaMod4.Checked = True
        Me.opzOrdiniVenditaMod4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzOrdiniVenditaMod4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzOrdiniVenditaMod4.Location = New System.Drawing.Point(415, 197)
        Me.opzOrdiniVenditaMod4.Name = "opzOrdiniVenditaMod4"
        Me.opzOrdiniVenditaMod4.Size = New System.Drawing.Size(97, 17)
        Me.opzOrdiniVenditaMod4.TabIndex = 742
        Me.opzOrdiniVenditaMod4.Text = "Includi Ordini"
        Me.opzOrdiniVenditaMod4.UseVisualStyleBackColor = False
        Me.opzOrdiniVenditaMod4.Visible = False
        '
        'frecciaMod4
        '
        Me.frecciaMod4.AutoSize = True
        Me.frecciaMod4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frecciaMod4.Location = New System.Drawing.Point(81, 104)
        Me.frecciaMod4.Name = "frecciaMod4"
        Me.frecciaMod4.Size = New System.Drawing.Size(18, 13)
        Me.frecciaMod4.TabIndex = 734
        Me.frecciaMod4.Text = "->"
        '
        'opzStampaCodiceAgente
        '
        Me.opzStampaCodiceAgente.AutoSize = True
        Me.opzStampaCodiceAgente.BackColor = System.Drawing.Color.Transparent
        Me.opzStampaCodiceAgente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaCodiceAgente.Location = New System.Drawing.Point(13, 236)
        Me.opzStampaCodiceAgente.Name = "opzStampaCodiceAgente"
        Me.opzStampaCodiceAgente.Size = New System.Drawing.Size(131, 17)
        Me.opzStampaCodiceAgente.TabIndex = 741
        Me.opzStampaCodiceAgente.Text = "Stampa Cod. Agente"
        Me.opzStampaCodiceAgente.UseVisualStyleBackColor = False
        '
        'opzDDTMod4
        '
        Me.opzDDTMod4.AutoSize = True
        Me.opzDDTMod4.BackColor = System.Drawing.Color.Transparent
        Me.opzDDTMod4.Checked = True
        Me.opzDDTMod4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzDDTMod4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDDTMod4.Location = New System.Drawing.Point(415, 158)
        Me.opzDDTMod4.Name = "opzDDTMod4"
        Me.opzDDTMod4.Size = New System.Drawing.Size(85, 17)
        Me.opzDDTMod4.TabIndex = 740
        Me.opzDDTMod4.Text = "Includi DDT"
        Me.opzDDTMod4.UseVisualStyleBackColor = False
        Me.opzDDTMod4.Visible = False
        '
        'lblInfoLogopiePagina
        '
        Me.lblInfoLogopiePagina.AutoSize = True
        Me.lblInfoLogopiePagina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblInfoLogopiePagina.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblInfoLogopiePagina.Location = New System.Drawing.Point(602, 359)
        Me.lblInfoLogopiePagina.Name = "lblInfoLogopiePagina"
        Me.lblInfoLogopiePagina.Size = New System.Drawing.Size(151, 13)
        Me.lblInfoLogopiePagina.TabIndex = 739
        Me.lblInfoLogopiePagina.Text = " Percorso logo Piè di pagina ->"
        Me.lblInfoLogopiePagina.Visible = False
        '
        'txtPathLogoPiePagina
        '
        Me.txtPathLogoPiePagina.AcceptsReturn = True
        Me.txtPathLogoPiePagina.AcceptsTab = True
        Me.txtPathLogoPiePagina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathLogoPiePagina.Location = New System.Drawing.Point(602, 375)
        Me.txtPathLogoPiePagina.Multiline = True
        Me.txtPathLogoPiePagina.Name = "txtPathLogoPiePagina"
        Me.txtPathLogoPiePagina.ReadOnly = True
        Me.txtPathLogoPiePagina.Size = New System.Drawing.Size(339, 50)
        Me.txtPathLogoPiePagina.TabIndex = 738
        Me.txtPathLogoPiePagina.Visible = False
        '
        'imgLogoPieModRep4
        '
        Me.imgLogoPieModRep4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgLogoPieModRep4.ImageLocation = ""
        Me.imgLogoPieModRep4.Location = New System.Drawing.Point(415, 275)
        Me.imgLogoPieModRep4.Name = "imgLogoPieModRep4"
        Me.imgLogoPieModRep4.Size = New System.Drawing.Size(181, 150)
        Me.imgLogoPieModRep4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLogoPieModRep4.TabIndex = 735
        Me.imgLogoPieModRep4.TabStop = False
        Me.imgLogoPieModRep4.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Informazioni. "
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle177.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle177.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle177
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cod. Art."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Prezzo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle178.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle178
        Me.DataGridViewTextBoxColumn4.HeaderText = "N."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 30
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.HeaderText = "Nome Listino"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ID Prz Base"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle179.NullValue = "Non associato"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle179
        Me.DataGridViewTextBoxColumn7.HeaderText = "ID Aliquota Associata"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 140
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle180.Format = "N2"
        DataGridViewCellStyle180.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle180
        Me.DataGridViewTextBoxColumn8.HeaderText = "Ricarico"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle181.Format = "N1"
        DataGridViewCellStyle181.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle181
        Me.DataGridViewTextBoxColumn9.HeaderText = "Sconto"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "IDTipoDocumento"
        Me.DataGridViewTextBoxColumn10.HeaderText = "IDTipoDocumento"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tipo Documento"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabellaCodiciIvaBindingSource
        '
        Me.TabellaCodiciIvaBindingSource.DataMember = "TabellaCodiciIva"
        Me.TabellaCodiciIvaBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabellaCodiciIvaTableAdapter
        '
        Me.TabellaCodiciIvaTableAdapter.ClearBeforeFill = True
        '
        'Form_Impostazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(998, 714)
        Me.Controls.Add(Me.TabPannelloImpostazioni)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Impostazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.TabImpostazioneListini.ResumeLayout(False)
        Me.TabImpostazioneListini.PerformLayout()
        Me.PanArrotondaPrezzi.ResumeLayout(False)
        Me.PanArrotondaPrezzi.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.dgListiniPrezzi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabImpostazioni.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabParametriArticoli.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.TabParametrigenerali.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.panAvvioProgramma.ResumeLayout(False)
        Me.panAvvioProgramma.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.TabPagamentiPredefVb.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.dgTestDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.TabBarcode.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.panSpecBarcode.ResumeLayout(False)
        CType(Me.imgBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAnagrafica.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPannelloImpostazioni.ResumeLayout(False)
        Me.TabImpostazioniDoc.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabDoc.ResumeLayout(False)
        CType(Me.dgElencoDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.PanGestIntestazDoc.ResumeLayout(False)
        Me.PanGestIntestazDoc.PerformLayout()
        Me.PanGestIntestazDocFatture.ResumeLayout(False)
        Me.PanGestIntestazDocFatture.PerformLayout()
        Me.pan_RegCassa.ResumeLayout(False)
        Me.pan_RegCassa.PerformLayout()
        Me.pan_opzRegFattFornitore.ResumeLayout(False)
        Me.pan_opzRegFattFornitore.PerformLayout()
        Me.TabParStampa.ResumeLayout(False)
        Me.TabParStampa.PerformLayout()
        CType(Me.imgLogoPieModRep4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabellaCodiciIvaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
