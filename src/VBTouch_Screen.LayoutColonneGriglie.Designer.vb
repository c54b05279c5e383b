Partial Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VBTouch_Screen))
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Visible = False
        Me.DataGridViewTextBoxColumn56.Width = 110
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn57.HeaderText = "DescrizioneDoc"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Visible = False
        Me.DataGridViewTextBoxColumn57.Width = 150
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = "0"
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn58.HeaderText = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        Me.DataGridViewTextBoxColumn58.Width = 150
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn59.HeaderText = "ImportoDocumento"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Visible = False
        Me.DataGridViewTextBoxColumn59.Width = 150
        Me.DataGridViewTextBoxColumn60.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Visible = False
        Me.DataGridViewTextBoxColumn60.Width = 150
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn61.HeaderText = "IDFornitore"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Visible = False
        Me.DataGridViewTextBoxColumn61.Width = 150
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.DataGridViewTextBoxColumn62.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn62.HeaderText = "RagSociale"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn62.Visible = False
        Me.DataGridViewTextBoxColumn62.Width = 110
        DataGridViewCellStyle48.NullValue = "0"
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn63.HeaderText = "DataFattura"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Visible = False
        Me.DataGridViewTextBoxColumn63.Width = 150
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle49.Format = "N2"
        DataGridViewCellStyle49.NullValue = "0"
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn64.HeaderText = "Accredito In Conto"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn64.Visible = False
        Me.DataGridViewTextBoxColumn64.Width = 110
        DataGridViewCellStyle50.NullValue = "0"
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn65.HeaderText = "TipoConto"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Visible = False
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle51.Format = "N2"
        DataGridViewCellStyle51.NullValue = "0"
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn66.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn66.Visible = False
        Me.DataGridViewTextBoxColumn66.Width = 120
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = "0"
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn67.HeaderText = "Imp. Rata Residuo"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn67.Visible = False
        Me.DataGridViewTextBoxColumn67.Width = 110
        DataGridViewCellStyle53.Format = "N2"
        DataGridViewCellStyle53.NullValue = "0"
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn68.HeaderText = "IDBancaNominativo"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Visible = False
        Me.DataGridViewTextBoxColumn68.Width = 200
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle54.Format = "N2"
        DataGridViewCellStyle54.NullValue = "0"
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn69.HeaderText = "IDBancaAzienda"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn69.Visible = False
        Me.DataGridViewTextBoxColumn69.Width = 200
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle55.Format = "N2"
        DataGridViewCellStyle55.NullValue = "0"
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn70.HeaderText = "Dati Banca Ns. Azienda"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn70.Visible = False
        Me.DataGridViewTextBoxColumn70.Width = 200
        DataGridViewCellStyle56.Format = "N2"
        DataGridViewCellStyle56.NullValue = "0"
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn71.HeaderText = "Dati Banca Cliente"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        Me.DataGridViewTextBoxColumn71.Width = 200
        DataGridViewCellStyle57.Format = "N2"
        DataGridViewCellStyle57.NullValue = "0"
        Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn72.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Visible = False
        Me.DataGridViewTextBoxColumn72.Width = 300
        DataGridViewCellStyle58.Format = "N2"
        DataGridViewCellStyle58.NullValue = "0"
        Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn73.HeaderText = "Data versamento assegni"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Visible = False
        Me.DataGridViewTextBoxColumn73.Width = 200
        Me.DataGridViewTextBoxColumn74.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Visible = False
        Me.DataGridViewTextBoxColumn74.Width = 300
        Me.DataGridViewTextBoxColumn75.HeaderText = "Data versamento assegni"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        Me.DataGridViewTextBoxColumn75.Visible = False
        Me.DataGridViewTextBoxColumn75.Width = 300
        Me.DataGridViewTextBoxColumn76.HeaderText = "Data versamento assegni"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Width = 200
        Me.DataGridViewTextBoxColumn77.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Width = 300
        Me.DataGridViewTextBoxColumn78.HeaderText = "Data versamento assegni"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Width = 300
        Me.DataGridViewTextBoxColumn79.HeaderText = "Data versamento assegni"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1204, 729)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.SplitContainerVB)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panelNominativo)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VBTouch_Screen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendita a banco"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelNominativo.ResumeLayout(False)
        Me.panelNominativo.PerformLayout()
        Me.PanelTastierino.ResumeLayout(False)
        Me.PanelTastierino.PerformLayout()
        Me.PanTotali.ResumeLayout(False)
        Me.PanTotali.PerformLayout()
        CType(Me.dgDettagli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FlowLayoutPanelCateg.ResumeLayout(False)
        Me.TabConfigurazione.ResumeLayout(False)
        Me.TabProdotti.ResumeLayout(False)
        Me.TabPageDatiCliente.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pan_AggiornaDatiAnagrafici.ResumeLayout(False)
        Me.pan_AggiornaDatiAnagrafici.PerformLayout()
        Me.TabDatiPagamento.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.panInfoPagDoc.ResumeLayout(False)
        Me.panInfoPagDoc.PerformLayout()
        CType(Me.dgRatePagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelInsScadenzeEPagamenti.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPageNoteDoc.ResumeLayout(False)
        Me.TabPageNoteDoc.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.panCostiERicavi.ResumeLayout(False)
        Me.panCostiERicavi.PerformLayout()
        Me.MenuDettagli.ResumeLayout(False)
        Me.SplitContainerVB.Panel1.ResumeLayout(False)
        Me.SplitContainerVB.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerVB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerVB.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
