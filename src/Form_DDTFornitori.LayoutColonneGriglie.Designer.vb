Partial Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_DDTFornitori))
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.DataGridViewTextBoxColumn28.Width = 80
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.NullValue = "0"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn29.HeaderText = "IDTaglia"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Visible = False
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.Format = "N0"
        DataGridViewCellStyle53.NullValue = "0"
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn30.HeaderText = "IDColore"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn31.HeaderText = "Colore"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn32.HeaderText = "Taglia"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Visible = False
        DataGridViewCellStyle54.NullValue = "0"
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn33.HeaderText = "IDDoc.Incluso"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Visible = False
        DataGridViewCellStyle55.NullValue = "0"
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn34.HeaderText = "IDTipoDocIncluso"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn35.HeaderText = "Seriale\Lotto"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewCellStyle56.Format = "d"
        DataGridViewCellStyle56.NullValue = Nothing
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn36.HeaderText = "Data Scad. Lotto"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewCellStyle57.Format = "d"
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn37.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        DataGridViewCellStyle58.Format = "N0"
        DataGridViewCellStyle58.NullValue = "0"
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn38.HeaderText = "IDTipologiaArt"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Visible = False
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn39.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn40.HeaderText = "IDMagazzino"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn41.HeaderText = "Marca"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn42.HeaderText = "SottoCategoria"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn43.HeaderText = "IDRifDoc"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        Me.DataGridViewTextBoxColumn44.HeaderText = "IDDocIncluso"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn45.HeaderText = "IDTipoDocIncluso"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn46.HeaderText = "Nominativo"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn47.HeaderText = "Descrizione Doc."
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.HeaderText = "N° Doc"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Width = 350
        Me.DataGridViewTextBoxColumn49.HeaderText = "Data Doc."
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        DataGridViewCellStyle60.NullValue = "0"
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn50.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        DataGridViewCellStyle61.NullValue = "0"
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn51.HeaderText = "IDDoc"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        Me.DataGridViewTextBoxColumn52.HeaderText = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Visible = False
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.Format = "N2"
        DataGridViewCellStyle62.NullValue = "0"
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn53.HeaderText = "Importo Ivato"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle63.Format = "N2"
        DataGridViewCellStyle63.NullValue = "0"
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn54.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        Me.DataGridViewTextBoxColumn54.Width = 50
        Me.DataGridViewTextBoxColumn55.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn55.HeaderText = "Percorso Cartella del File"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        Me.DataGridViewTextBoxColumn56.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn56.HeaderText = "Nome File"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.HeaderText = "Tabella"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Visible = False
        Me.DataGridViewTextBoxColumn57.Width = 170
        DataGridViewCellStyle64.NullValue = "0"
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn58.HeaderText = "IDTabella"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        DataGridViewCellStyle65.NullValue = "0"
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle65
        Me.DataGridViewTextBoxColumn59.HeaderText = "IDTabella"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.Visible = False
        '
        'Form_DDTFornitori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1107, 661)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.Panel8)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "Form_DDTFornitori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registr. D.D.T. di Acquisto "
        Me.Panel8.ResumeLayout(false)
        Me.Panel8.PerformLayout
        Me.panelPulsanti.ResumeLayout(false)
        Me.panelPulsanti.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.TabPageDocInclusi.ResumeLayout(false)
        Me.TabPageDocInclusi.PerformLayout
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.ToolStrip2.ResumeLayout(false)
        Me.ToolStrip2.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.Panel10.ResumeLayout(false)
        CType(Me.dgDocInclusi,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPageScadenzePag.ResumeLayout(false)
        Me.TabPageScadenzePag.PerformLayout
        Me.GroupBox8.ResumeLayout(false)
        Me.GroupBox8.PerformLayout
        Me.TabPageSpedizioni.ResumeLayout(false)
        Me.GroupBox10.ResumeLayout(false)
        Me.GroupBox10.PerformLayout
        Me.GroupBox11.ResumeLayout(false)
        Me.GroupBox11.PerformLayout
        Me.TabDettagliDocumento.ResumeLayout(false)
        Me.TabDettagliDocumento.PerformLayout
        CType(Me.dgDettagli,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabControl2.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.Panel5.ResumeLayout(false)
        Me.Panel5.PerformLayout
        Me.pannelloInsRapido.ResumeLayout(false)
        Me.pannelloInsRapido.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.Panel7.ResumeLayout(false)
        Me.Panel7.PerformLayout
        Me.Panel6.ResumeLayout(false)
        Me.Panel6.PerformLayout
        Me.Panel4.ResumeLayout(false)
        Me.Panel4.PerformLayout
        CType(Me.TabMagazziniBindingSource,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TabTipoContoBindingSource,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabControl1.ResumeLayout(false)
        Me.TabIndirizzi.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.pan_AggiornaDatiAnagrafici.ResumeLayout(false)
        Me.pan_AggiornaDatiAnagrafici.PerformLayout
        Me.TabAllegati.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.SplitContainer2.Panel1.ResumeLayout(false)
        Me.SplitContainer2.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer2,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer2.ResumeLayout(false)
        CType(Me.dgFileAllegati,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ContextMenuStampaEtichette.ResumeLayout(false)
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.MenuDettagli.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
