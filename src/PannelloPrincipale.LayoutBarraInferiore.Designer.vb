Partial Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.Panel1.Location = New System.Drawing.Point(4, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(487, 5)
        Me.Panel1.TabIndex = 767
        '
        'btnyoutube
        '
        Me.btnyoutube.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnyoutube.BackColor = System.Drawing.Color.Transparent
        Me.btnyoutube.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnyoutube.FlatAppearance.BorderSize = 0
        Me.btnyoutube.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnyoutube.Image = My.Resources.Resources.YouTube_32px
        Me.btnyoutube.Location = New System.Drawing.Point(965, 8)
        Me.btnyoutube.Name = "btnyoutube"
        Me.btnyoutube.Size = New System.Drawing.Size(36, 36)
        Me.btnyoutube.TabIndex = 770
        Me.btnyoutube.UseVisualStyleBackColor = False
        '
        'btnlinkedin
        '
        Me.btnlinkedin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnlinkedin.BackColor = System.Drawing.Color.Transparent
        Me.btnlinkedin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnlinkedin.FlatAppearance.BorderSize = 0
        Me.btnlinkedin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnlinkedin.Image = My.Resources.Resources.linkedin_32px
        Me.btnlinkedin.Location = New System.Drawing.Point(1005, 8)
        Me.btnlinkedin.Name = "btnlinkedin"
        Me.btnlinkedin.Size = New System.Drawing.Size(36, 36)
        Me.btnlinkedin.TabIndex = 771
        Me.btnlinkedin.UseVisualStyleBackColor = False
        '
        'btnFacebook
        '
        Me.btnFacebook.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFacebook.BackColor = System.Drawing.Color.Transparent
        Me.btnFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFacebook.FlatAppearance.BorderSize = 0
        Me.btnFacebook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFacebook.Image = My.Resources.Resources.facebook_32px
        Me.btnFacebook.Location = New System.Drawing.Point(1045, 8)
        Me.btnFacebook.Name = "btnFacebook"
        Me.btnFacebook.Size = New System.Drawing.Size(36, 36)
        Me.btnFacebook.TabIndex = 772
        Me.btnFacebook.UseVisualStyleBackColor = False
        '
        'btnInstagram
        '
        Me.btnInstagram.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInstagram.BackColor = System.Drawing.Color.Transparent
        Me.btnInstagram.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInstagram.FlatAppearance.BorderSize = 0
        Me.btnInstagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInstagram.Image = My.Resources.Resources.Instagram_32px
        Me.btnInstagram.Location = New System.Drawing.Point(1085, 8)
        Me.btnInstagram.Name = "btnInstagram"
        Me.btnInstagram.Size = New System.Drawing.Size(36, 36)
        Me.btnInstagram.TabIndex = 773
        Me.btnInstagram.UseVisualStyleBackColor = False
        '
        'btnWhatsapp
        '
        Me.btnWhatsapp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWhatsapp.BackColor = System.Drawing.Color.Transparent
        Me.btnWhatsapp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWhatsapp.FlatAppearance.BorderSize = 0
        Me.btnWhatsapp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWhatsapp.Image = My.Resources.Resources.whatsapp_32px
        Me.btnWhatsapp.Location = New System.Drawing.Point(1125, 8)
        Me.btnWhatsapp.Name = "btnWhatsapp"
        Me.btnWhatsapp.Size = New System.Drawing.Size(36, 36)
        Me.btnWhatsapp.TabIndex = 774
        Me.btnWhatsapp.UseVisualStyleBackColor = False
        '
        'btnCambiaVersione
        '
        Me.btnCambiaVersione.BackColor = System.Drawing.Color.White
        Me.btnCambiaVersione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCambiaVersione.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCambiaVersione.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnCambiaVersione.Location = New System.Drawing.Point(272, 25)
        Me.btnCambiaVersione.Name = "btnCambiaVersione"
        Me.btnCambiaVersione.Size = New System.Drawing.Size(194, 25)
        Me.btnCambiaVersione.TabIndex = 775
        Me.btnCambiaVersione.Text = "Cambia versione"
        Me.btnCambiaVersione.UseVisualStyleBackColor = False
        Me.btnCambiaVersione.Visible = False
        '
        'ContextMenuStripDelCartella
        '
        Me.ContextMenuStripDelCartella.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModificaToolStripMenuItem, Me.EliminaCartellaToolStripMenuItem})
        Me.ContextMenuStripDelCartella.Name = "ContextMenuStripDelCartella"
        Me.ContextMenuStripDelCartella.Size = New System.Drawing.Size(161, 48)
        '
        'EliminaCartellaToolStripMenuItem
        '
        Me.EliminaCartellaToolStripMenuItem.Name = "EliminaCartellaToolStripMenuItem"
        Me.EliminaCartellaToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.EliminaCartellaToolStripMenuItem.Text = "Elimina cartella"
        '
        'ModificaToolStripMenuItem
        '
        Me.ModificaToolStripMenuItem.Name = "ModificaToolStripMenuItem"
        Me.ModificaToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ModificaToolStripMenuItem.Text = "Modifica"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Controls.Add(Me.PictureBox2)
        Me.Panel11.Controls.Add(Me.lblOrdiniClienti)
        Me.Panel11.Controls.Add(Me.PictureBox3)
        Me.Panel11.Controls.Add(Me.lblOrdiniFornitori)
        Me.Panel11.Location = New System.Drawing.Point(350, 2)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(300, 47)
        Me.Panel11.TabIndex = 776
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.w10_create_order_32px
        Me.PictureBox2.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.w10_purchase_order_50px
        Me.PictureBox3.Location = New System.Drawing.Point(3, 24)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'lblOrdiniClienti
        '
        Me.lblOrdiniClienti.AutoSize = True
        Me.lblOrdiniClienti.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblOrdiniClienti.ForeColor = System.Drawing.Color.White
        Me.lblOrdiniClienti.Location = New System.Drawing.Point(28, 4)
        Me.lblOrdiniClienti.Name = "lblOrdiniClienti"
        Me.lblOrdiniClienti.Size = New System.Drawing.Size(160, 15)
        Me.lblOrdiniClienti.TabIndex = 1
        Me.lblOrdiniClienti.Text = "Ordini clienti da evadere: 0"
        '
        'lblOrdiniFornitori
        '
        Me.lblOrdiniFornitori.AutoSize = True
        Me.lblOrdiniFornitori.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblOrdiniFornitori.ForeColor = System.Drawing.Color.White
        Me.lblOrdiniFornitori.Location = New System.Drawing.Point(28, 26)
        Me.lblOrdiniFornitori.Name = "lblOrdiniFornitori"
        Me.lblOrdiniFornitori.Size = New System.Drawing.Size(160, 15)
        Me.lblOrdiniFornitori.TabIndex = 3
        Me.lblOrdiniFornitori.Text = "Ordini fornitori da evadere: 0"
        '
        'panVersion
        '
        Me.panVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panVersion.BackColor = System.Drawing.Color.Transparent
        Me.panVersion.Controls.Add(Me.lblVersioneSO)
        Me.panVersion.Controls.Add(Me.lblVersione)
        Me.panVersion.Location = New System.Drawing.Point(90, 599)
        Me.panVersion.Name = "panVersion"
        Me.panVersion.Size = New System.Drawing.Size(600, 17)
        Me.panVersion.TabIndex = 777
        '
        'panBackup
        '
        Me.panBackup.BackColor = System.Drawing.Color.White
        Me.panBackup.Controls.Add(Me.chkStatoSerBackupUSB)
        Me.panBackup.Controls.Add(Me.Label14)
        Me.panBackup.Controls.Add(Me.lnkInfoBackup)
        Me.panBackup.Location = New System.Drawing.Point(8, 8)
        Me.panBackup.Name = "panBackup"
        Me.panBackup.Size = New System.Drawing.Size(330, 36)
        Me.panBackup.TabIndex = 778
        Me.panBackup.Visible = False
        '
        'lnkInfoBackup
        '
        Me.lnkInfoBackup.AutoSize = True
        Me.lnkInfoBackup.Location = New System.Drawing.Point(295, 10)
        Me.lnkInfoBackup.Name = "lnkInfoBackup"
        Me.lnkInfoBackup.Size = New System.Drawing.Size(28, 15)
        Me.lnkInfoBackup.TabIndex = 2
        Me.lnkInfoBackup.TabStop = True
        Me.lnkInfoBackup.Text = "Info"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label14.Location = New System.Drawing.Point(6, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 15)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Servizio backup USB:"
        '
        'chkStatoSerBackupUSB
        '
        Me.chkStatoSerBackupUSB.AutoSize = True
        Me.chkStatoSerBackupUSB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkStatoSerBackupUSB.ForeColor = System.Drawing.Color.Red
        Me.chkStatoSerBackupUSB.Location = New System.Drawing.Point(150, 9)
        Me.chkStatoSerBackupUSB.Name = "chkStatoSerBackupUSB"
        Me.chkStatoSerBackupUSB.Size = New System.Drawing.Size(100, 19)
        Me.chkStatoSerBackupUSB.TabIndex = 1
        Me.chkStatoSerBackupUSB.Text = "DISATTIVATO"
        Me.chkStatoSerBackupUSB.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'PanAcquistaSoftware
        '
        Me.PanAcquistaSoftware.BackColor = System.Drawing.Color.White
        Me.PanAcquistaSoftware.Controls.Add(Me.MnuAcquistaSoftware)
        Me.PanAcquistaSoftware.Location = New System.Drawing.Point(8, 8)
        Me.PanAcquistaSoftware.Name = "PanAcquistaSoftware"
        Me.PanAcquistaSoftware.Size = New System.Drawing.Size(330, 36)
        Me.PanAcquistaSoftware.TabIndex = 779
        Me.PanAcquistaSoftware.Visible = False
        '
        'MnuAcquistaSoftware
        '
        Me.MnuAcquistaSoftware.BackColor = System.Drawing.Color.Orange
        Me.MnuAcquistaSoftware.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MnuAcquistaSoftware.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuAcquistaSoftware.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.MnuAcquistaSoftware.ForeColor = System.Drawing.Color.White
        Me.MnuAcquistaSoftware.Location = New System.Drawing.Point(0, 0)
        Me.MnuAcquistaSoftware.Name = "MnuAcquistaSoftware"
        Me.MnuAcquistaSoftware.Size = New System.Drawing.Size(330, 36)
        Me.MnuAcquistaSoftware.TabIndex = 0
        Me.MnuAcquistaSoftware.Text = "Acquista il software"
        Me.MnuAcquistaSoftware.UseVisualStyleBackColor = False
        Me.MnuAcquistaSoftware.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 683)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1274, 5)
        Me.Panel2.TabIndex = 780
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PanAcquistaSoftware)
        Me.Panel4.Controls.Add(Me.panBackup)
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Controls.Add(Me.btnyoutube)
        Me.Panel4.Controls.Add(Me.btnlinkedin)
        Me.Panel4.Controls.Add(Me.btnFacebook)
        Me.Panel4.Controls.Add(Me.btnInstagram)
        Me.Panel4.Controls.Add(Me.btnWhatsapp)
        '
        'PanelTestata
        '
        Me.PanelTestata.Controls.Add(Me.btnCambiaVersione)
        '
        'TabControl1
        '
        Me.TabControl1.ImageList = Me.ImageListTabControl
        '
        'PannelloPrincipale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1274, 688)
        Me.Controls.Add(Me.panVersion)
        Me.Controls.Add(Me.PanelPulsantiSottoTestata)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PanelTestata)
        Me.Controls.Add(Me.PanelBtSinistro)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "PannelloPrincipale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pannello Principale"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Desk.ResumeLayout(False)
        Me.mnuCambiaColore.ResumeLayout(False)
        Me.TabPage_Anagrafiche.ResumeLayout(False)
        Me.TabPage_Magazzino.ResumeLayout(False)
        Me.panelTastiArticoli.ResumeLayout(False)
        Me.TabPage_DocVendita.ResumeLayout(False)
        Me.panelTastiDocClienti.ResumeLayout(False)
        Me.TabPage_DocFornitore.ResumeLayout(False)
        Me.panelTastiDocFornitori.ResumeLayout(False)
        Me.TabPage_Pagamenti.ResumeLayout(False)
        Me.panelTastiPagamenti.ResumeLayout(False)
        Me.TabPage_Contabilità.ResumeLayout(False)
        Me.panelTastiDocContabilità.ResumeLayout(False)
        Me.TabPage_Tabelle.ResumeLayout(False)
        Me.panelTastiTabelle.ResumeLayout(False)
        Me.TabPage_Utilità.ResumeLayout(False)
        Me.panelTastiUtilità.ResumeLayout(False)
        Me.TabPage_WebService.ResumeLayout(False)
        Me.TabPage_Andamento.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgTopArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.dgTopClienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTopFornitori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.Panel2.PerformLayout()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.dgTotCrediti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTotDebiti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBAndamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_FlussiArticoli.ResumeLayout(False)
        Me.TabPage_FlussiArticoli.PerformLayout()
        CType(Me.dgAndamentoRicavo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelFiltri.ResumeLayout(False)
        Me.PanelFiltri.PerformLayout()
        Me.PanelFiltriArt.ResumeLayout(False)
        Me.PanelFiltriArt.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelLegenda.ResumeLayout(False)
        Me.PanelLegenda.PerformLayout()
        CType(Me.PictureBoxUguale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgArticoliAndamentoVendita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBAndamentoArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Preferiti.ResumeLayout(False)
        Me.TabPage_Preferiti.PerformLayout()
        Me.panPreferiti.ResumeLayout(False)
        Me.panPreferiti.PerformLayout()
        Me.ContextMenuStripAddBtn.ResumeLayout(False)
        Me.PanelBtSinistro.ResumeLayout(False)
        Me.PanelTestata.ResumeLayout(False)
        Me.PanelTestata.PerformLayout()
        Me.panScadAggiornamenti.ResumeLayout(False)
        Me.panScadAggiornamenti.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPreferiti.ResumeLayout(False)
        Me.PanelPreferiti.PerformLayout()
        CType(Me.PB_Preferiti2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAndamento.ResumeLayout(False)
        Me.PanelAndamento.PerformLayout()
        CType(Me.PB_Andamento2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDash.ResumeLayout(False)
        Me.PanelDash.PerformLayout()
        CType(Me.PB_PanPrincipale2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPulsantiSottoTestata.ResumeLayout(False)
        Me.PanelTabelle.ResumeLayout(False)
        Me.PanelTabelle.PerformLayout()
        CType(Me.PB_Tabelle2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripDelCartella.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panVersion.ResumeLayout(False)
        Me.panVersion.PerformLayout()
        Me.panBackup.ResumeLayout(False)
        Me.panBackup.PerformLayout()
        Me.PanAcquistaSoftware.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
