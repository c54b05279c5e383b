<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelezionaDichiarazione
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelezionaDichiarazione))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgDichiarazioni = New System.Windows.Forms.DataGridView()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIDAnagr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAnnoCompetenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNumProtocollo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataRicevuta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPlafond = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotFatturato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDataRevoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colElimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.panPulsanti = New System.Windows.Forms.Panel()
        Me.btnEliminaDichiarazioneInDoc = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgDichiarazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgDichiarazioni
        '
        Me.dgDichiarazioni.AllowUserToAddRows = False
        Me.dgDichiarazioni.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgDichiarazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDichiarazioni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.colIDAnagr, Me.colAnnoCompetenza, Me.colNumProtocollo, Me.colDataRicevuta, Me.colTipo, Me.colPlafond, Me.colTotFatturato, Me.colDataRevoca, Me.colElimina})
        Me.dgDichiarazioni.Location = New System.Drawing.Point(3, 5)
        Me.dgDichiarazioni.Name = "dgDichiarazioni"
        Me.dgDichiarazioni.ReadOnly = True
        Me.dgDichiarazioni.RowHeadersVisible = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgDichiarazioni.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgDichiarazioni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDichiarazioni.Size = New System.Drawing.Size(813, 334)
        Me.dgDichiarazioni.TabIndex = 1
        '
        'colID
        '
        Me.colID.DataPropertyName = "IDDicIntento"
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        Me.colID.Visible = False
        Me.colID.Width = 50
        '
        'colIDAnagr
        '
        Me.colIDAnagr.DataPropertyName = "IDAnagrafica"
        Me.colIDAnagr.HeaderText = "IDAnagr"
        Me.colIDAnagr.Name = "colIDAnagr"
        Me.colIDAnagr.ReadOnly = True
        Me.colIDAnagr.Visible = False
        Me.colIDAnagr.Width = 55
        '
        'colAnnoCompetenza
        '
        Me.colAnnoCompetenza.DataPropertyName = "AnnoCompetenza"
        Me.colAnnoCompetenza.HeaderText = "Anno Competenza"
        Me.colAnnoCompetenza.Name = "colAnnoCompetenza"
        Me.colAnnoCompetenza.ReadOnly = True
        Me.colAnnoCompetenza.Visible = False
        Me.colAnnoCompetenza.Width = 130
        '
        'colNumProtocollo
        '
        Me.colNumProtocollo.DataPropertyName = "NumProtocollo"
        Me.colNumProtocollo.HeaderText = "Num. Protocollo"
        Me.colNumProtocollo.Name = "colNumProtocollo"
        Me.colNumProtocollo.ReadOnly = True
        Me.colNumProtocollo.Width = 170
        '
        'colDataRicevuta
        '
        Me.colDataRicevuta.DataPropertyName = "DataRicevuta"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colDataRicevuta.DefaultCellStyle = DataGridViewCellStyle11
        Me.colDataRicevuta.HeaderText = "Data Ricevuta"
        Me.colDataRicevuta.Name = "colDataRicevuta"
        Me.colDataRicevuta.ReadOnly = True
        '
        'colTipo
        '
        Me.colTipo.DataPropertyName = "Tipo"
        Me.colTipo.HeaderText = "Tipo"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.ReadOnly = True
        Me.colTipo.Width = 240
        '
        'colPlafond
        '
        Me.colPlafond.DataPropertyName = "Plafond"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colPlafond.DefaultCellStyle = DataGridViewCellStyle2
        Me.colPlafond.HeaderText = "Plafond"
        Me.colPlafond.Name = "colPlafond"
        Me.colPlafond.ReadOnly = True
        '
        'colTotFatturato
        '
        Me.colTotFatturato.DataPropertyName = "TotFatturato"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotFatturato.DefaultCellStyle = DataGridViewCellStyle3
        Me.colTotFatturato.HeaderText = "Tot. Fatturato"
        Me.colTotFatturato.Name = "colTotFatturato"
        Me.colTotFatturato.ReadOnly = True
        '
        'colDataRevoca
        '
        Me.colDataRevoca.DataPropertyName = "DataRevoca"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colDataRevoca.DefaultCellStyle = DataGridViewCellStyle4
        Me.colDataRevoca.HeaderText = "Data Revoca"
        Me.colDataRevoca.Name = "colDataRevoca"
        Me.colDataRevoca.ReadOnly = True
        '
        'colElimina
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle9.NullValue = CType(resources.GetObject("DataGridViewCellStyle5.NullValue"), Object)
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Red
        Me.colElimina.DefaultCellStyle = DataGridViewCellStyle9
        Me.colElimina.HeaderText = "Elimina"
        Me.colElimina.Image = My.Resources.Resources.img_del_in_dg
        Me.colElimina.Name = "colElimina"
        Me.colElimina.ReadOnly = True
        Me.colElimina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colElimina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colElimina.ToolTipText = "Elimina"
        Me.colElimina.Visible = False
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(607, 3)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(94, 37)
        Me.btnConferma.TabIndex = 755
        Me.btnConferma.Text = "Scegli"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.w10_exit_22px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(701, 3)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(99, 37)
        Me.btnChiudi.TabIndex = 754
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'panPulsanti
        '
        Me.panPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPulsanti.Controls.Add(Me.btnEliminaDichiarazioneInDoc)
        Me.panPulsanti.Controls.Add(Me.btnChiudi)
        Me.panPulsanti.Controls.Add(Me.btnConferma)
        Me.panPulsanti.Location = New System.Drawing.Point(3, 342)
        Me.panPulsanti.Name = "panPulsanti"
        Me.panPulsanti.Size = New System.Drawing.Size(813, 45)
        Me.panPulsanti.TabIndex = 762
        '
        'btnEliminaDichiarazioneInDoc
        '
        Me.btnEliminaDichiarazioneInDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminaDichiarazioneInDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEliminaDichiarazioneInDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEliminaDichiarazioneInDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminaDichiarazioneInDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminaDichiarazioneInDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminaDichiarazioneInDoc.ForeColor = System.Drawing.Color.DarkRed
        Me.btnEliminaDichiarazioneInDoc.Image = My.Resources.Resources.w10_minus_25px
        Me.btnEliminaDichiarazioneInDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminaDichiarazioneInDoc.Location = New System.Drawing.Point(464, 3)
        Me.btnEliminaDichiarazioneInDoc.Name = "btnEliminaDichiarazioneInDoc"
        Me.btnEliminaDichiarazioneInDoc.Size = New System.Drawing.Size(143, 37)
        Me.btnEliminaDichiarazioneInDoc.TabIndex = 756
        Me.btnEliminaDichiarazioneInDoc.Text = "Elimina riferimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nel documento"
        Me.btnEliminaDichiarazioneInDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminaDichiarazioneInDoc.UseVisualStyleBackColor = False
        Me.btnEliminaDichiarazioneInDoc.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDAnagr"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 55
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "AnnoCompetenza"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Anno Competenza"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 130
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "NumProtocollo"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Num. Protocollo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 170
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DataRicevuta"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Ricevuta"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Tipo"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 240
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Plafond"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.HeaderText = "Plafond"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TotFatturato"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tot. Fatturato"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "DataRevoca"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Revoca"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'SelezionaDichiarazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 389)
        Me.Controls.Add(Me.panPulsanti)
        Me.Controls.Add(Me.dgDichiarazioni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SelezionaDichiarazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Dichiarazione"
        CType(Me.dgDichiarazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panPulsanti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgDichiarazioni As DataGridView
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents panPulsanti As Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents colIDAnagr As DataGridViewTextBoxColumn
    Friend WithEvents colAnnoCompetenza As DataGridViewTextBoxColumn
    Friend WithEvents colNumProtocollo As DataGridViewTextBoxColumn
    Friend WithEvents colDataRicevuta As DataGridViewTextBoxColumn
    Friend WithEvents colTipo As DataGridViewTextBoxColumn
    Friend WithEvents colPlafond As DataGridViewTextBoxColumn
    Friend WithEvents colTotFatturato As DataGridViewTextBoxColumn
    Friend WithEvents colDataRevoca As DataGridViewTextBoxColumn
    Friend WithEvents colElimina As DataGridViewImageColumn
    Friend WithEvents btnEliminaDichiarazioneInDoc As Button
End Class
