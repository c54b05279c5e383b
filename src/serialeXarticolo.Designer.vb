<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class serialeXarticolo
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(serialeXarticolo))
        Me.LinkAnnulla = New System.Windows.Forms.LinkLabel()
        Me.txtIDTipologiaArt = New System.Windows.Forms.TextBox()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.opzRaggruppaPerDataScad = New System.Windows.Forms.CheckBox()
        Me.opzVisFornitori = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.lblNumSerLotto = New System.Windows.Forms.Label()
        Me.dgElencoSerialiLotti = New System.Windows.Forms.DataGridView()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giacenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdForRiferimento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeFornitoreRiferimento_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.btnSeleziona = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnApriDlgArticolo = New System.Windows.Forms.Button()
        Me.txtFiltraPerCodArtDescr = New System.Windows.Forms.TextBox()
        Me.chkMostraLottiVenduti = New System.Windows.Forms.CheckBox()
        CType(Me.dgElencoSerialiLotti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPulsanti.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkAnnulla
        '
        Me.LinkAnnulla.AutoSize = True
        Me.LinkAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinkAnnulla.Location = New System.Drawing.Point(351, 8)
        Me.LinkAnnulla.Name = "LinkAnnulla"
        Me.LinkAnnulla.Size = New System.Drawing.Size(47, 13)
        Me.LinkAnnulla.TabIndex = 667
        Me.LinkAnnulla.TabStop = True
        Me.LinkAnnulla.Text = "Annulla"
        '
        'txtIDTipologiaArt
        '
        Me.txtIDTipologiaArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDTipologiaArt.Location = New System.Drawing.Point(251, 8)
        Me.txtIDTipologiaArt.Name = "txtIDTipologiaArt"
        Me.txtIDTipologiaArt.Size = New System.Drawing.Size(49, 22)
        Me.txtIDTipologiaArt.TabIndex = 665
        Me.txtIDTipologiaArt.Visible = False
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDArticolo.Location = New System.Drawing.Point(196, 8)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(49, 22)
        Me.txtIDArticolo.TabIndex = 664
        Me.txtIDArticolo.Visible = False
        '
        'opzRaggruppaPerDataScad
        '
        Me.opzRaggruppaPerDataScad.AutoSize = True
        Me.opzRaggruppaPerDataScad.Checked = True
        Me.opzRaggruppaPerDataScad.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzRaggruppaPerDataScad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRaggruppaPerDataScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzRaggruppaPerDataScad.Location = New System.Drawing.Point(517, 20)
        Me.opzRaggruppaPerDataScad.Name = "opzRaggruppaPerDataScad"
        Me.opzRaggruppaPerDataScad.Size = New System.Drawing.Size(160, 17)
        Me.opzRaggruppaPerDataScad.TabIndex = 666
        Me.opzRaggruppaPerDataScad.Text = "Raggruppa per date Scad."
        Me.opzRaggruppaPerDataScad.UseVisualStyleBackColor = True
        '
        'opzVisFornitori
        '
        Me.opzVisFornitori.AutoSize = True
        Me.opzVisFornitori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisFornitori.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzVisFornitori.Location = New System.Drawing.Point(517, 46)
        Me.opzVisFornitori.Name = "opzVisFornitori"
        Me.opzVisFornitori.Size = New System.Drawing.Size(174, 17)
        Me.opzVisFornitori.TabIndex = 662
        Me.opzVisFornitori.Text = "Distingui per carico Fornitori"
        Me.opzVisFornitori.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(9, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 661
        Me.Label1.Text = "Descrizione Articolo"
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtLottoSeriale.Location = New System.Drawing.Point(9, 69)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(411, 22)
        Me.txtLottoSeriale.TabIndex = 2
        '
        'lblNumSerLotto
        '
        Me.lblNumSerLotto.AutoSize = True
        Me.lblNumSerLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNumSerLotto.Location = New System.Drawing.Point(9, 52)
        Me.lblNumSerLotto.Name = "lblNumSerLotto"
        Me.lblNumSerLotto.Size = New System.Drawing.Size(105, 13)
        Me.lblNumSerLotto.TabIndex = 578
        Me.lblNumSerLotto.Text = "Num Seriale / Lotto"
        '
        'dgElencoSerialiLotti
        '
        Me.dgElencoSerialiLotti.AllowUserToAddRows = False
        Me.dgElencoSerialiLotti.AllowUserToDeleteRows = False
        Me.dgElencoSerialiLotti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgElencoSerialiLotti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElencoSerialiLotti.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElencoSerialiLotti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgElencoSerialiLotti.ColumnHeadersHeight = 30
        Me.dgElencoSerialiLotti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me.SerialeLotto, Me.Giacenza, Me.Scadenza, Me.IDAnagrafica, Me.Fornitore, Me.IdForRiferimento_, Me.NomeFornitoreRiferimento_, Me.DataProdLotto_})
        Me.dgElencoSerialiLotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElencoSerialiLotti.Location = New System.Drawing.Point(4, 105)
        Me.dgElencoSerialiLotti.MultiSelect = False
        Me.dgElencoSerialiLotti.Name = "dgElencoSerialiLotti"
        Me.dgElencoSerialiLotti.ReadOnly = True
        Me.dgElencoSerialiLotti.RowHeadersVisible = False
        Me.dgElencoSerialiLotti.RowHeadersWidth = 4
        Me.dgElencoSerialiLotti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgElencoSerialiLotti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.DarkBlue
        Me.dgElencoSerialiLotti.RowTemplate.Height = 25
        Me.dgElencoSerialiLotti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElencoSerialiLotti.Size = New System.Drawing.Size(699, 196)
        Me.dgElencoSerialiLotti.TabIndex = 3
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.MinimumWidth = 50
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        Me.IDArticolo.Width = 120
        '
        'SerialeLotto
        '
        Me.SerialeLotto.DataPropertyName = "SerialeLotto"
        Me.SerialeLotto.HeaderText = "Lotto"
        Me.SerialeLotto.MinimumWidth = 100
        Me.SerialeLotto.Name = "SerialeLotto"
        Me.SerialeLotto.ReadOnly = True
        '
        'Giacenza
        '
        Me.Giacenza.DataPropertyName = "Giacenza"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N1"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Giacenza.DefaultCellStyle = DataGridViewCellStyle5
        Me.Giacenza.HeaderText = "Giacenza"
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.ReadOnly = True
        Me.Giacenza.Width = 70
        '
        'Scadenza
        '
        Me.Scadenza.DataPropertyName = "Scadenza"
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Scadenza.DefaultCellStyle = DataGridViewCellStyle6
        Me.Scadenza.HeaderText = "Scadenza"
        Me.Scadenza.Name = "Scadenza"
        Me.Scadenza.ReadOnly = True
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagraficaFornitore"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        Me.IDAnagrafica.Width = 80
        '
        'Fornitore
        '
        Me.Fornitore.DataPropertyName = "UltimoFornitore"
        Me.Fornitore.HeaderText = "Ultimo Fornitore"
        Me.Fornitore.MinimumWidth = 50
        Me.Fornitore.Name = "Fornitore"
        Me.Fornitore.ReadOnly = True
        Me.Fornitore.Width = 160
        '
        'IdForRiferimento_
        '
        Me.IdForRiferimento_.DataPropertyName = "IdFornitoreRiferimento"
        Me.IdForRiferimento_.HeaderText = "IdFornitoreRiferimento"
        Me.IdForRiferimento_.Name = "IdForRiferimento_"
        Me.IdForRiferimento_.ReadOnly = True
        Me.IdForRiferimento_.Visible = False
        '
        'NomeFornitoreRiferimento_
        '
        Me.NomeFornitoreRiferimento_.DataPropertyName = "NomeFornitoreRiferimento"
        Me.NomeFornitoreRiferimento_.HeaderText = "Fornitore di Riferimento"
        Me.NomeFornitoreRiferimento_.MinimumWidth = 50
        Me.NomeFornitoreRiferimento_.Name = "NomeFornitoreRiferimento_"
        Me.NomeFornitoreRiferimento_.ReadOnly = True
        Me.NomeFornitoreRiferimento_.Width = 160
        '
        'DataProdLotto_
        '
        Me.DataProdLotto_.DataPropertyName = "DataProduzioneLotto"
        Me.DataProdLotto_.HeaderText = "Data Prod. Lotto"
        Me.DataProdLotto_.Name = "DataProdLotto_"
        Me.DataProdLotto_.ReadOnly = True
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.Controls.Add(Me.btnSeleziona)
        Me.PanPulsanti.Controls.Add(Me.txtIDTipologiaArt)
        Me.PanPulsanti.Controls.Add(Me.txtIDArticolo)
        Me.PanPulsanti.Controls.Add(Me.btnClose)
        Me.PanPulsanti.Location = New System.Drawing.Point(4, 305)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(699, 49)
        Me.PanPulsanti.TabIndex = 663
        '
        'btnSeleziona
        '
        Me.btnSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleziona.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSeleziona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSeleziona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleziona.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleziona.ForeColor = System.Drawing.Color.Black
        Me.btnSeleziona.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.Location = New System.Drawing.Point(472, 4)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(110, 40)
        Me.btnSeleziona.TabIndex = 758
        Me.btnSeleziona.Text = "Seleziona"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(582, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 40)
        Me.btnClose.TabIndex = 757
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnApriDlgArticolo)
        Me.Panel1.Controls.Add(Me.txtFiltraPerCodArtDescr)
        Me.Panel1.Controls.Add(Me.chkMostraLottiVenduti)
        Me.Panel1.Controls.Add(Me.LinkAnnulla)
        Me.Panel1.Controls.Add(Me.opzVisFornitori)
        Me.Panel1.Controls.Add(Me.opzRaggruppaPerDataScad)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtLottoSeriale)
        Me.Panel1.Controls.Add(Me.lblNumSerLotto)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(699, 98)
        Me.Panel1.TabIndex = 664
        '
        'btnApriDlgArticolo
        '
        Me.btnApriDlgArticolo.BackColor = System.Drawing.Color.LightGray
        Me.btnApriDlgArticolo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgArticolo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriDlgArticolo.Location = New System.Drawing.Point(401, 24)
        Me.btnApriDlgArticolo.Name = "btnApriDlgArticolo"
        Me.btnApriDlgArticolo.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgArticolo.TabIndex = 914
        Me.btnApriDlgArticolo.Text = "v"
        Me.btnApriDlgArticolo.UseVisualStyleBackColor = False
        '
        'txtFiltraPerCodArtDescr
        '
        Me.txtFiltraPerCodArtDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtFiltraPerCodArtDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtFiltraPerCodArtDescr.Location = New System.Drawing.Point(8, 24)
        Me.txtFiltraPerCodArtDescr.Name = "txtFiltraPerCodArtDescr"
        Me.txtFiltraPerCodArtDescr.Size = New System.Drawing.Size(412, 22)
        Me.txtFiltraPerCodArtDescr.TabIndex = 913
        '
        'chkMostraLottiVenduti
        '
        Me.chkMostraLottiVenduti.AutoSize = True
        Me.chkMostraLottiVenduti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraLottiVenduti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.chkMostraLottiVenduti.Location = New System.Drawing.Point(517, 72)
        Me.chkMostraLottiVenduti.Name = "chkMostraLottiVenduti"
        Me.chkMostraLottiVenduti.Size = New System.Drawing.Size(179, 17)
        Me.chkMostraLottiVenduti.TabIndex = 668
        Me.chkMostraLottiVenduti.Text = "Mostra lotti con giacenza = 0 "
        Me.chkMostraLottiVenduti.UseVisualStyleBackColor = True
        '
        'serialeXarticolo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(707, 357)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.dgElencoSerialiLotti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "serialeXarticolo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ricerca Seriale"
        CType(Me.dgElencoSerialiLotti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanPulsanti.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents opzRaggruppaPerDataScad As System.Windows.Forms.CheckBox
    Friend WithEvents opzVisFornitori As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLottoSeriale As System.Windows.Forms.TextBox
    Friend WithEvents lblNumSerLotto As System.Windows.Forms.Label
    Friend WithEvents dgElencoSerialiLotti As System.Windows.Forms.DataGridView
    Friend WithEvents txtIDTipologiaArt As System.Windows.Forms.TextBox
    Friend WithEvents txtIDArticolo As System.Windows.Forms.TextBox
    Friend WithEvents LinkAnnulla As System.Windows.Forms.LinkLabel
    Friend WithEvents IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialeLotto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Giacenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scadenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdForRiferimento_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeFornitoreRiferimento_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanPulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnSeleziona As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkMostraLottiVenduti As System.Windows.Forms.CheckBox
    Friend WithEvents btnApriDlgArticolo As System.Windows.Forms.Button
    Friend WithEvents txtFiltraPerCodArtDescr As System.Windows.Forms.TextBox
End Class
