<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsMovCorrisp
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsMovCorrisp))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dteDataRifCorr = New System.Windows.Forms.DateTimePicker()
        Me.cmbMeseRiferimento = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAggiorna = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dteDataCorr = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnElencoCodIva = New System.Windows.Forms.Button()
        Me.btnAggiungiAlDoc = New System.Windows.Forms.Button()
        Me.lblDescrizioneIva = New System.Windows.Forms.Label()
        Me.txtInsCodIva = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblInfoCodIva = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtIDCodIva = New System.Windows.Forms.TextBox()
        Me.dgAliquote = New System.Windows.Forms.DataGridView()
        Me.col_InfoAliq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodIva_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgTotali = New System.Windows.Forms.DataGridView()
        Me.col_InfoTotali = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotImporto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ImpTotMensile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgCorrispettivi = New System.Windows.Forms.DataGridView()
        Me.col_Giorni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Importo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TotCorrispGiornalieri = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Operazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_IDPrimaNotaC_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelPulsanti = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnAnteprimaStampa = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgAliquote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTotali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgCorrispettivi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelPulsanti.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(245, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 565
        Me.Label3.Text = "Data riferim.(*)"
        '
        'dteDataRifCorr
        '
        Me.dteDataRifCorr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dteDataRifCorr.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataRifCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataRifCorr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataRifCorr.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataRifCorr.Location = New System.Drawing.Point(230, 22)
        Me.dteDataRifCorr.Name = "dteDataRifCorr"
        Me.dteDataRifCorr.Size = New System.Drawing.Size(121, 23)
        Me.dteDataRifCorr.TabIndex = 564
        '
        'cmbMeseRiferimento
        '
        Me.cmbMeseRiferimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMeseRiferimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbMeseRiferimento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMeseRiferimento.FormattingEnabled = True
        Me.cmbMeseRiferimento.Items.AddRange(New Object() {"Gennaio", "Febbraio", "Marzo", "Aprile", "Maggio", "Giugno", "Luglio", "Agosto", "Settembre", "Ottobre", "Novembre", "Dicembre"})
        Me.cmbMeseRiferimento.Location = New System.Drawing.Point(4, 23)
        Me.cmbMeseRiferimento.Name = "cmbMeseRiferimento"
        Me.cmbMeseRiferimento.Size = New System.Drawing.Size(218, 21)
        Me.cmbMeseRiferimento.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(203, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Reg. dei corrispettivi relativi al mese di"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnAggiorna)
        Me.Panel2.Controls.Add(Me.cmbMeseRiferimento)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.dteDataRifCorr)
        Me.Panel2.Location = New System.Drawing.Point(589, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(491, 67)
        Me.Panel2.TabIndex = 1
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiorna.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiorna.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiorna.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiorna.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiorna.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiorna.ForeColor = System.Drawing.Color.Black
        Me.btnAggiorna.Image = My.Resources.Resources.w10_refresh_32px
        Me.btnAggiorna.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiorna.Location = New System.Drawing.Point(358, 14)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(120, 40)
        Me.btnAggiorna.TabIndex = 724
        Me.btnAggiorna.Text = "Aggiorna"
        Me.btnAggiorna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiorna.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(669, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 15)
        Me.Label2.TabIndex = 896
        Me.Label2.Text = "Data Corrente"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label2.Visible = False
        '
        'dteDataCorr
        '
        Me.dteDataCorr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dteDataCorr.CalendarFont = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataCorr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataCorr.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataCorr.Location = New System.Drawing.Point(668, 21)
        Me.dteDataCorr.Name = "dteDataCorr"
        Me.dteDataCorr.Size = New System.Drawing.Size(151, 23)
        Me.dteDataCorr.TabIndex = 895
        Me.dteDataCorr.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(5, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(439, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "(*) data di fine del mese cui i corrispettivi fanno riferimento"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnElencoCodIva)
        Me.Panel4.Controls.Add(Me.btnAggiungiAlDoc)
        Me.Panel4.Controls.Add(Me.lblDescrizioneIva)
        Me.Panel4.Controls.Add(Me.txtInsCodIva)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.lblInfoCodIva)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txtIDCodIva)
        Me.Panel4.Location = New System.Drawing.Point(5, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(578, 67)
        Me.Panel4.TabIndex = 569
        Me.Panel4.TabStop = True
        '
        'btnElencoCodIva
        '
        Me.btnElencoCodIva.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoCodIva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoCodIva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoCodIva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoCodIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoCodIva.Image = My.Resources.Resources.w10_search_25px
        Me.btnElencoCodIva.Location = New System.Drawing.Point(118, 19)
        Me.btnElencoCodIva.Name = "btnElencoCodIva"
        Me.btnElencoCodIva.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoCodIva.TabIndex = 685
        Me.btnElencoCodIva.TabStop = False
        Me.btnElencoCodIva.UseVisualStyleBackColor = False
        '
        'btnAggiungiAlDoc
        '
        Me.btnAggiungiAlDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiAlDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiAlDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAggiungiAlDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiAlDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiAlDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiAlDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiAlDoc.Image = My.Resources.Resources.w10_insert_button_32px
        Me.btnAggiungiAlDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiAlDoc.Location = New System.Drawing.Point(445, 14)
        Me.btnAggiungiAlDoc.Name = "btnAggiungiAlDoc"
        Me.btnAggiungiAlDoc.Size = New System.Drawing.Size(120, 40)
        Me.btnAggiungiAlDoc.TabIndex = 723
        Me.btnAggiungiAlDoc.Text = "Aggiungi Iva"
        Me.btnAggiungiAlDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiAlDoc.UseVisualStyleBackColor = False
        '
        'lblDescrizioneIva
        '
        Me.lblDescrizioneIva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDescrizioneIva.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescrizioneIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizioneIva.Location = New System.Drawing.Point(154, 23)
        Me.lblDescrizioneIva.Name = "lblDescrizioneIva"
        Me.lblDescrizioneIva.Size = New System.Drawing.Size(285, 23)
        Me.lblDescrizioneIva.TabIndex = 673
        '
        'txtInsCodIva
        '
        Me.txtInsCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsCodIva.Location = New System.Drawing.Point(3, 23)
        Me.txtInsCodIva.Name = "txtInsCodIva"
        Me.txtInsCodIva.Size = New System.Drawing.Size(110, 22)
        Me.txtInsCodIva.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 552
        Me.Label12.Text = "Codice Iva"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblInfoCodIva
        '
        Me.lblInfoCodIva.AutoSize = True
        Me.lblInfoCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCodIva.ForeColor = System.Drawing.Color.Black
        Me.lblInfoCodIva.Location = New System.Drawing.Point(5, 49)
        Me.lblInfoCodIva.Name = "lblInfoCodIva"
        Me.lblInfoCodIva.Size = New System.Drawing.Size(75, 13)
        Me.lblInfoCodIva.TabIndex = 553
        Me.lblInfoCodIva.Text = "filtro / ricerca"
        Me.lblInfoCodIva.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(154, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 13)
        Me.Label13.TabIndex = 556
        Me.Label13.Text = "Descrizione Iva"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtIDCodIva
        '
        Me.txtIDCodIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCodIva.Location = New System.Drawing.Point(316, 0)
        Me.txtIDCodIva.Name = "txtIDCodIva"
        Me.txtIDCodIva.Size = New System.Drawing.Size(41, 22)
        Me.txtIDCodIva.TabIndex = 557
        Me.txtIDCodIva.TabStop = False
        Me.txtIDCodIva.Visible = False
        '
        'dgAliquote
        '
        Me.dgAliquote.AllowUserToAddRows = False
        Me.dgAliquote.AllowUserToDeleteRows = False
        Me.dgAliquote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgAliquote.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAliquote.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgAliquote.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAliquote.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_InfoAliq, Me.col_CodIva_})
        Me.dgAliquote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgAliquote.Location = New System.Drawing.Point(5, 78)
        Me.dgAliquote.Name = "dgAliquote"
        Me.dgAliquote.RowHeadersVisible = False
        Me.dgAliquote.RowHeadersWidth = 4
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgAliquote.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgAliquote.RowTemplate.Height = 25
        Me.dgAliquote.Size = New System.Drawing.Size(1075, 44)
        Me.dgAliquote.TabIndex = 681
        '
        'col_InfoAliq
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.col_InfoAliq.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_InfoAliq.HeaderText = ""
        Me.col_InfoAliq.Name = "col_InfoAliq"
        Me.col_InfoAliq.ReadOnly = True
        Me.col_InfoAliq.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_InfoAliq.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_InfoAliq.Width = 150
        '
        'col_CodIva_
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col_CodIva_.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_CodIva_.HeaderText = "Aliq. Iva:"
        Me.col_CodIva_.Name = "col_CodIva_"
        Me.col_CodIva_.ReadOnly = True
        Me.col_CodIva_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_CodIva_.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgTotali
        '
        Me.dgTotali.AllowUserToAddRows = False
        Me.dgTotali.AllowUserToDeleteRows = False
        Me.dgTotali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTotali.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTotali.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgTotali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTotali.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_InfoTotali, Me.col_TotImporto_, Me.col_ImpTotMensile})
        Me.dgTotali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgTotali.Location = New System.Drawing.Point(5, 505)
        Me.dgTotali.Name = "dgTotali"
        Me.dgTotali.RowHeadersVisible = False
        Me.dgTotali.RowHeadersWidth = 4
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgTotali.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgTotali.RowTemplate.Height = 25
        Me.dgTotali.Size = New System.Drawing.Size(1075, 128)
        Me.dgTotali.TabIndex = 682
        '
        'col_InfoTotali
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.col_InfoTotali.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_InfoTotali.HeaderText = "Totali"
        Me.col_InfoTotali.Name = "col_InfoTotali"
        Me.col_InfoTotali.ReadOnly = True
        Me.col_InfoTotali.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_InfoTotali.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_InfoTotali.Width = 150
        '
        'col_TotImporto_
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.col_TotImporto_.DefaultCellStyle = DataGridViewCellStyle8
        Me.col_TotImporto_.HeaderText = ""
        Me.col_TotImporto_.Name = "col_TotImporto_"
        Me.col_TotImporto_.ReadOnly = True
        Me.col_TotImporto_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_TotImporto_.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_ImpTotMensile
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.col_ImpTotMensile.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_ImpTotMensile.HeaderText = "Tot. Mensili"
        Me.col_ImpTotMensile.Name = "col_ImpTotMensile"
        Me.col_ImpTotMensile.ReadOnly = True
        Me.col_ImpTotMensile.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_ImpTotMensile.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ImpTotMensile.Width = 120
        '
        'dgCorrispettivi
        '
        Me.dgCorrispettivi.AllowUserToAddRows = False
        Me.dgCorrispettivi.AllowUserToDeleteRows = False
        Me.dgCorrispettivi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgCorrispettivi.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCorrispettivi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgCorrispettivi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCorrispettivi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Giorni, Me.Col_Importo_, Me.col_IDTipoConto, Me.col_TotCorrispGiornalieri, Me.Col_Operazione, Me.col_Data, Me.Col_IDPrimaNotaC_})
        Me.dgCorrispettivi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgCorrispettivi.Location = New System.Drawing.Point(5, 121)
        Me.dgCorrispettivi.Name = "dgCorrispettivi"
        Me.dgCorrispettivi.RowHeadersVisible = False
        Me.dgCorrispettivi.RowHeadersWidth = 4
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgCorrispettivi.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgCorrispettivi.RowTemplate.Height = 25
        Me.dgCorrispettivi.Size = New System.Drawing.Size(1075, 384)
        Me.dgCorrispettivi.TabIndex = 683
        '
        'col_Giorni
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.col_Giorni.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_Giorni.HeaderText = "Giorni"
        Me.col_Giorni.Name = "col_Giorni"
        Me.col_Giorni.ReadOnly = True
        Me.col_Giorni.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Giorni.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Giorni.Width = 150
        '
        'Col_Importo_
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.DarkBlue
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.Col_Importo_.DefaultCellStyle = DataGridViewCellStyle13
        Me.Col_Importo_.HeaderText = "Importo"
        Me.Col_Importo_.Name = "Col_Importo_"
        Me.Col_Importo_.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_Importo_.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_IDTipoConto
        '
        Me.col_IDTipoConto.HeaderText = "ID TipoConto"
        Me.col_IDTipoConto.Name = "col_IDTipoConto"
        Me.col_IDTipoConto.ReadOnly = True
        Me.col_IDTipoConto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_TotCorrispGiornalieri
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.col_TotCorrispGiornalieri.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_TotCorrispGiornalieri.HeaderText = "Tot. Corrispettivi Giornalieri"
        Me.col_TotCorrispGiornalieri.Name = "col_TotCorrispGiornalieri"
        Me.col_TotCorrispGiornalieri.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_TotCorrispGiornalieri.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_TotCorrispGiornalieri.Width = 120
        '
        'Col_Operazione
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Col_Operazione.DefaultCellStyle = DataGridViewCellStyle15
        Me.Col_Operazione.HeaderText = "Operazione"
        Me.Col_Operazione.Name = "Col_Operazione"
        Me.Col_Operazione.ReadOnly = True
        Me.Col_Operazione.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Operazione.Width = 300
        '
        'col_Data
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle16.Format = "d"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.col_Data.DefaultCellStyle = DataGridViewCellStyle16
        Me.col_Data.HeaderText = "Data"
        Me.col_Data.Name = "col_Data"
        Me.col_Data.ReadOnly = True
        Me.col_Data.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Data.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Data.Width = 80
        '
        'Col_IDPrimaNotaC_
        '
        Me.Col_IDPrimaNotaC_.HeaderText = "IDPrimaNotaC"
        Me.Col_IDPrimaNotaC_.Name = "Col_IDPrimaNotaC_"
        Me.Col_IDPrimaNotaC_.Visible = False
        '
        'panelPulsanti
        '
        Me.panelPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panelPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPulsanti.Controls.Add(Me.Label10)
        Me.panelPulsanti.Controls.Add(Me.Label2)
        Me.panelPulsanti.Controls.Add(Me.btnChiudi)
        Me.panelPulsanti.Controls.Add(Me.dteDataCorr)
        Me.panelPulsanti.Controls.Add(Me.btnAnteprimaStampa)
        Me.panelPulsanti.Location = New System.Drawing.Point(5, 639)
        Me.panelPulsanti.Name = "panelPulsanti"
        Me.panelPulsanti.Size = New System.Drawing.Size(1075, 50)
        Me.panelPulsanti.TabIndex = 684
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
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(958, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 888
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btnAnteprimaStampa
        '
        Me.btnAnteprimaStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnteprimaStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprimaStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprimaStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprimaStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprimaStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnteprimaStampa.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprimaStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnAnteprimaStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnteprimaStampa.Location = New System.Drawing.Point(848, 4)
        Me.btnAnteprimaStampa.Name = "btnAnteprimaStampa"
        Me.btnAnteprimaStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprimaStampa.TabIndex = 890
        Me.btnAnteprimaStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnAnteprimaStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprimaStampa.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn1.HeaderText = "Totali"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tot. Mensili"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn5.HeaderText = "Aliq. Iva:"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn6.HeaderText = "Giorni"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.DarkBlue
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn7.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ID TipoConto"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tot. Corrispettivi Giornalieri"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn10.HeaderText = "Operazione"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 250
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle26.Format = "d"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "IDPrimaNotaC"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'InsMovCorrisp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 693)
        Me.Controls.Add(Me.panelPulsanti)
        Me.Controls.Add(Me.dgCorrispettivi)
        Me.Controls.Add(Me.dgAliquote)
        Me.Controls.Add(Me.dgTotali)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "InsMovCorrisp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrazione Corrispettivi Mensili"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dgAliquote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTotali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgCorrispettivi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelPulsanti.ResumeLayout(False)
        Me.panelPulsanti.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbMeseRiferimento As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dteDataRifCorr As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtInsCodIva As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblInfoCodIva As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtIDCodIva As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblDescrizioneIva As System.Windows.Forms.Label
    Friend WithEvents dgAliquote As System.Windows.Forms.DataGridView
    Friend WithEvents dgTotali As System.Windows.Forms.DataGridView
    Friend WithEvents dgCorrispettivi As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dteDataCorr As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_InfoAliq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CodIva_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_InfoTotali As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TotImporto_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ImpTotMensile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents panelPulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnAnteprimaStampa As System.Windows.Forms.Button
    Friend WithEvents btnAggiungiAlDoc As System.Windows.Forms.Button
    Friend WithEvents btnAggiorna As System.Windows.Forms.Button
    Friend WithEvents btnElencoCodIva As System.Windows.Forms.Button
    Friend WithEvents col_Giorni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Importo_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDTipoConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TotCorrispGiornalieri As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Operazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_IDPrimaNotaC_ As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
