<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmElencoInPlan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmElencoInPlan))
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.col_IDPlanning = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_OraInizio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_OraFIne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDRIsorsa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDAttivitàEvento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeRIsorsa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNOmeAttivitàEvento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_DescrAttivitàDaSvolgere = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnClienti = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAttivitàEvento = New System.Windows.Forms.ComboBox()
        Me.btnElencoRisorse = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbRisorsaImpiegata = New System.Windows.Forms.ComboBox()
        Me.lblRisorsa_Attività = New System.Windows.Forms.Label()
        Me.btnElencoAttività = New System.Windows.Forms.Button()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzTutti = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.PanelEsporta = New System.Windows.Forms.Panel()
        Me.opzStampaSelezionati = New System.Windows.Forms.RadioButton()
        Me.opzStampaFiltrati = New System.Windows.Forms.RadioButton()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.GB_Periodo = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDateRicerca.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelEsporta.SuspendLayout()
        Me.GB_Periodo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElenco.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDPlanning, Me.col_Data, Me.col_OraInizio, Me.col_OraFIne, Me.col_IDRIsorsa, Me.IDCliente, Me.Cliente, Me.col_IDAttivitàEvento, Me.col_NomeRIsorsa, Me.colNOmeAttivitàEvento, Me.col_DescrAttivitàDaSvolgere})
        Me.dgElenco.Location = New System.Drawing.Point(299, 5)
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElenco.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElenco.Size = New System.Drawing.Size(780, 501)
        Me.dgElenco.TabIndex = 0
        '
        'col_IDPlanning
        '
        Me.col_IDPlanning.DataPropertyName = "IDPlanning"
        Me.col_IDPlanning.HeaderText = "IDPlanning"
        Me.col_IDPlanning.Name = "col_IDPlanning"
        Me.col_IDPlanning.ReadOnly = True
        Me.col_IDPlanning.Visible = False
        '
        'col_Data
        '
        Me.col_Data.DataPropertyName = "Data"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.col_Data.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Data.HeaderText = "Data"
        Me.col_Data.Name = "col_Data"
        Me.col_Data.ReadOnly = True
        '
        'col_OraInizio
        '
        Me.col_OraInizio.DataPropertyName = "OraInizio"
        Me.col_OraInizio.HeaderText = "Ora Inizio"
        Me.col_OraInizio.Name = "col_OraInizio"
        Me.col_OraInizio.ReadOnly = True
        Me.col_OraInizio.Width = 70
        '
        'col_OraFIne
        '
        Me.col_OraFIne.DataPropertyName = "OraFine"
        Me.col_OraFIne.HeaderText = "Ora Fine"
        Me.col_OraFIne.Name = "col_OraFIne"
        Me.col_OraFIne.ReadOnly = True
        Me.col_OraFIne.Width = 70
        '
        'col_IDRIsorsa
        '
        Me.col_IDRIsorsa.DataPropertyName = "IDRisorsa"
        Me.col_IDRIsorsa.HeaderText = "IDRisorsa"
        Me.col_IDRIsorsa.Name = "col_IDRIsorsa"
        Me.col_IDRIsorsa.ReadOnly = True
        Me.col_IDRIsorsa.Visible = False
        Me.col_IDRIsorsa.Width = 80
        '
        'IDCliente
        '
        Me.IDCliente.HeaderText = "IDCliente"
        Me.IDCliente.Name = "IDCliente"
        Me.IDCliente.ReadOnly = True
        Me.IDCliente.Visible = False
        '
        'Cliente
        '
        Me.Cliente.DataPropertyName = "Cliente"
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.MinimumWidth = 30
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        '
        'col_IDAttivitàEvento
        '
        Me.col_IDAttivitàEvento.DataPropertyName = "IDAttivitàEvento"
        Me.col_IDAttivitàEvento.HeaderText = "IDAttivitàEvento"
        Me.col_IDAttivitàEvento.Name = "col_IDAttivitàEvento"
        Me.col_IDAttivitàEvento.ReadOnly = True
        Me.col_IDAttivitàEvento.Visible = False
        Me.col_IDAttivitàEvento.Width = 80
        '
        'col_NomeRIsorsa
        '
        Me.col_NomeRIsorsa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_NomeRIsorsa.DataPropertyName = "NomeRIsorsa"
        Me.col_NomeRIsorsa.HeaderText = "Tecnico Officina Meccanica"
        Me.col_NomeRIsorsa.Name = "col_NomeRIsorsa"
        Me.col_NomeRIsorsa.ReadOnly = True
        Me.col_NomeRIsorsa.Width = 155
        '
        'colNOmeAttivitàEvento
        '
        Me.colNOmeAttivitàEvento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNOmeAttivitàEvento.DataPropertyName = "NomeAttivitàEvento"
        Me.colNOmeAttivitàEvento.HeaderText = "Attività / Tipo Intervento"
        Me.colNOmeAttivitàEvento.Name = "colNOmeAttivitàEvento"
        Me.colNOmeAttivitàEvento.ReadOnly = True
        Me.colNOmeAttivitàEvento.Width = 143
        '
        'col_DescrAttivitàDaSvolgere
        '
        Me.col_DescrAttivitàDaSvolgere.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_DescrAttivitàDaSvolgere.DataPropertyName = "DescrAttivitàDaSvolgere"
        Me.col_DescrAttivitàDaSvolgere.HeaderText = "Descrizione Attività"
        Me.col_DescrAttivitàDaSvolgere.Name = "col_DescrAttivitàDaSvolgere"
        Me.col_DescrAttivitàDaSvolgere.ReadOnly = True
        Me.col_DescrAttivitàDaSvolgere.Width = 180
        '
        'btnClienti
        '
        Me.btnClienti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClienti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClienti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClienti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClienti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClienti.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnClienti.Location = New System.Drawing.Point(256, 38)
        Me.btnClienti.Name = "btnClienti"
        Me.btnClienti.Size = New System.Drawing.Size(30, 30)
        Me.btnClienti.TabIndex = 595
        Me.btnClienti.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 13)
        Me.Label1.TabIndex = 593
        Me.Label1.Text = "Rag.Sociale / Nominativo"
        '
        'cmbAttivitàEvento
        '
        Me.cmbAttivitàEvento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAttivitàEvento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAttivitàEvento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAttivitàEvento.DisplayMember = "SocietàCL"
        Me.cmbAttivitàEvento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAttivitàEvento.FormattingEnabled = True
        Me.cmbAttivitàEvento.Location = New System.Drawing.Point(4, 102)
        Me.cmbAttivitàEvento.Name = "cmbAttivitàEvento"
        Me.cmbAttivitàEvento.Size = New System.Drawing.Size(250, 21)
        Me.cmbAttivitàEvento.TabIndex = 585
        Me.cmbAttivitàEvento.ValueMember = "IDAnagrafica"
        '
        'btnElencoRisorse
        '
        Me.btnElencoRisorse.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoRisorse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoRisorse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoRisorse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoRisorse.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoRisorse.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnElencoRisorse.Location = New System.Drawing.Point(256, 164)
        Me.btnElencoRisorse.Name = "btnElencoRisorse"
        Me.btnElencoRisorse.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoRisorse.TabIndex = 589
        Me.btnElencoRisorse.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 584
        Me.Label4.Text = "Attività / Tipo Intervento"
        '
        'cmbRisorsaImpiegata
        '
        Me.cmbRisorsaImpiegata.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbRisorsaImpiegata.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbRisorsaImpiegata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbRisorsaImpiegata.DisplayMember = "SocietàCL"
        Me.cmbRisorsaImpiegata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRisorsaImpiegata.FormattingEnabled = True
        Me.cmbRisorsaImpiegata.Location = New System.Drawing.Point(4, 169)
        Me.cmbRisorsaImpiegata.Name = "cmbRisorsaImpiegata"
        Me.cmbRisorsaImpiegata.Size = New System.Drawing.Size(250, 21)
        Me.cmbRisorsaImpiegata.TabIndex = 588
        Me.cmbRisorsaImpiegata.ValueMember = "IDAnagrafica"
        '
        'lblRisorsa_Attività
        '
        Me.lblRisorsa_Attività.AutoSize = True
        Me.lblRisorsa_Attività.Location = New System.Drawing.Point(7, 153)
        Me.lblRisorsa_Attività.Name = "lblRisorsa_Attività"
        Me.lblRisorsa_Attività.Size = New System.Drawing.Size(98, 13)
        Me.lblRisorsa_Attività.TabIndex = 587
        Me.lblRisorsa_Attività.Text = "Risorsa impiegata"
        '
        'btnElencoAttività
        '
        Me.btnElencoAttività.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElencoAttività.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElencoAttività.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElencoAttività.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElencoAttività.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElencoAttività.Image = Global.GalsaNor.My.Resources.Resources.w10_search_25px
        Me.btnElencoAttività.Location = New System.Drawing.Point(256, 98)
        Me.btnElencoAttività.Name = "btnElencoAttività"
        Me.btnElencoAttività.Size = New System.Drawing.Size(30, 30)
        Me.btnElencoAttività.TabIndex = 586
        Me.btnElencoAttività.UseVisualStyleBackColor = False
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label9)
        Me.panDateRicerca.Controls.Add(Me.Label10)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Location = New System.Drawing.Point(2, 105)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(253, 40)
        Me.panDateRicerca.TabIndex = 541
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(136, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 566
        Me.Label9.Text = "Data Fine"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(19, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 15)
        Me.Label10.TabIndex = 565
        Me.Label10.Text = "Data Inizio"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataFine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataFine.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataFine.Location = New System.Drawing.Point(136, 17)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Size = New System.Drawing.Size(98, 21)
        Me.dteDataFine.TabIndex = 564
        '
        'dteDataInizio
        '
        Me.dteDataInizio.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataInizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataInizio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataInizio.Location = New System.Drawing.Point(19, 17)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Size = New System.Drawing.Size(103, 21)
        Me.dteDataInizio.TabIndex = 563
        '
        'opzDate
        '
        Me.opzDate.AutoSize = True
        Me.opzDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.Location = New System.Drawing.Point(7, 85)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(97, 17)
        Me.opzDate.TabIndex = 540
        Me.opzDate.Text = "Cerca per Date"
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.GhostWhite
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.Color.Black
        Me.opzAdOggi.Location = New System.Drawing.Point(7, 63)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(63, 17)
        Me.opzAdOggi.TabIndex = 3
        Me.opzAdOggi.Text = "Ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.AutoSize = True
        Me.opzGiornoCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGiornoCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzGiornoCorr.Location = New System.Drawing.Point(7, 41)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(99, 17)
        Me.opzGiornoCorr.TabIndex = 5
        Me.opzGiornoCorr.Text = "Giorno Corrente"
        Me.opzGiornoCorr.UseVisualStyleBackColor = True
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzMeseCorrente.Checked = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMeseCorrente.ForeColor = System.Drawing.Color.White
        Me.opzMeseCorrente.Location = New System.Drawing.Point(7, 19)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(94, 17)
        Me.opzMeseCorrente.TabIndex = 4
        Me.opzMeseCorrente.TabStop = True
        Me.opzMeseCorrente.Text = "Mese Corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = False
        '
        'opzTutti
        '
        Me.opzTutti.AutoSize = True
        Me.opzTutti.BackColor = System.Drawing.Color.GhostWhite
        Me.opzTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTutti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTutti.ForeColor = System.Drawing.Color.Black
        Me.opzTutti.Location = New System.Drawing.Point(9, 71)
        Me.opzTutti.Name = "opzTutti"
        Me.opzTutti.Size = New System.Drawing.Size(63, 17)
        Me.opzTutti.TabIndex = 3
        Me.opzTutti.Text = "Ad Oggi"
        Me.opzTutti.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnHelp)
        Me.Panel3.Controls.Add(Me.btnStampa)
        Me.Panel3.Controls.Add(Me.Cancel_Button)
        Me.Panel3.Controls.Add(Me.PanelEsporta)
        Me.Panel3.Controls.Add(Me.btnElimina)
        Me.Panel3.Location = New System.Drawing.Point(299, 508)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(780, 48)
        Me.Panel3.TabIndex = 2
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.GhostWhite
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Black
        Me.btnHelp.Image = Global.GalsaNor.My.Resources.Resources.w10_user_manual_32px
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(10, 4)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 40)
        Me.btnHelp.TabIndex = 1006
        Me.btnHelp.Text = "Aiuto"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHelp.UseVisualStyleBackColor = False
        Me.btnHelp.Visible = False
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.ForeColor = System.Drawing.Color.Black
        Me.btnStampa.Image = Global.GalsaNor.My.Resources.Resources.w10_print_file_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(449, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(108, 40)
        Me.btnStampa.TabIndex = 891
        Me.btnStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(665, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(108, 40)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'PanelEsporta
        '
        Me.PanelEsporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEsporta.BackColor = System.Drawing.SystemColors.Info
        Me.PanelEsporta.Controls.Add(Me.opzStampaSelezionati)
        Me.PanelEsporta.Controls.Add(Me.opzStampaFiltrati)
        Me.PanelEsporta.Location = New System.Drawing.Point(245, 4)
        Me.PanelEsporta.Name = "PanelEsporta"
        Me.PanelEsporta.Size = New System.Drawing.Size(204, 40)
        Me.PanelEsporta.TabIndex = 901
        '
        'opzStampaSelezionati
        '
        Me.opzStampaSelezionati.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.opzStampaSelezionati.AutoSize = True
        Me.opzStampaSelezionati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaSelezionati.Location = New System.Drawing.Point(6, 22)
        Me.opzStampaSelezionati.Name = "opzStampaSelezionati"
        Me.opzStampaSelezionati.Size = New System.Drawing.Size(197, 17)
        Me.opzStampaSelezionati.TabIndex = 502
        Me.opzStampaSelezionati.Text = "Stampa appuntamenti selezionati"
        Me.opzStampaSelezionati.UseVisualStyleBackColor = True
        '
        'opzStampaFiltrati
        '
        Me.opzStampaFiltrati.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.opzStampaFiltrati.AutoSize = True
        Me.opzStampaFiltrati.Checked = True
        Me.opzStampaFiltrati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaFiltrati.Location = New System.Drawing.Point(6, 2)
        Me.opzStampaFiltrati.Name = "opzStampaFiltrati"
        Me.opzStampaFiltrati.Size = New System.Drawing.Size(173, 17)
        Me.opzStampaFiltrati.TabIndex = 501
        Me.opzStampaFiltrati.TabStop = True
        Me.opzStampaFiltrati.Text = "Stampa appuntamenti filtrati"
        Me.opzStampaFiltrati.UseVisualStyleBackColor = True
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElimina.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnElimina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElimina.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElimina.ForeColor = System.Drawing.Color.Black
        Me.btnElimina.Image = Global.GalsaNor.My.Resources.Resources.w10_trash_32px
        Me.btnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnElimina.Location = New System.Drawing.Point(557, 4)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(108, 40)
        Me.btnElimina.TabIndex = 3
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnElimina.UseVisualStyleBackColor = False
        '
        'GB_Periodo
        '
        Me.GB_Periodo.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Periodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GB_Periodo.Controls.Add(Me.panDateRicerca)
        Me.GB_Periodo.Controls.Add(Me.Label16)
        Me.GB_Periodo.Controls.Add(Me.opzDate)
        Me.GB_Periodo.Controls.Add(Me.opzMeseCorrente)
        Me.GB_Periodo.Controls.Add(Me.opzAdOggi)
        Me.GB_Periodo.Controls.Add(Me.opzGiornoCorr)
        Me.GB_Periodo.Location = New System.Drawing.Point(6, 5)
        Me.GB_Periodo.Name = "GB_Periodo"
        Me.GB_Periodo.Size = New System.Drawing.Size(290, 151)
        Me.GB_Periodo.TabIndex = 902
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(-1, -1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 15)
        Me.Label16.TabIndex = 670
        Me.Label16.Text = "Filtra periodo"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtIDAnagr)
        Me.Panel1.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.Panel1.Controls.Add(Me.txtCercaXNominativo)
        Me.Panel1.Controls.Add(Me.btnClienti)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnElencoAttività)
        Me.Panel1.Controls.Add(Me.cmbAttivitàEvento)
        Me.Panel1.Controls.Add(Me.lblRisorsa_Attività)
        Me.Panel1.Controls.Add(Me.btnElencoRisorse)
        Me.Panel1.Controls.Add(Me.cmbRisorsaImpiegata)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(6, 161)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(290, 395)
        Me.Panel1.TabIndex = 903
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(217, 14)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(17, 22)
        Me.txtIDAnagr.TabIndex = 715
        Me.txtIDAnagr.Visible = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(235, 42)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 714
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = True
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(4, 42)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(250, 22)
        Me.txtCercaXNominativo.TabIndex = 713
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-1, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 15)
        Me.Label5.TabIndex = 670
        Me.Label5.Text = "GB_StatoPag"
        '
        'FrmElencoInPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1084, 561)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GB_Periodo)
        Me.Controls.Add(Me.dgElenco)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmElencoInPlan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Registrazioni"
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDateRicerca.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanelEsporta.ResumeLayout(False)
        Me.PanelEsporta.PerformLayout()
        Me.GB_Periodo.ResumeLayout(False)
        Me.GB_Periodo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgElenco As DataGridView
    Friend WithEvents opzDate As RadioButton
    Friend WithEvents opzAdOggi As RadioButton
    Friend WithEvents opzGiornoCorr As RadioButton
    Friend WithEvents opzMeseCorrente As RadioButton
    Friend WithEvents cmbAttivitàEvento As ComboBox
    Friend WithEvents btnElencoAttività As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbRisorsaImpiegata As ComboBox
    Friend WithEvents btnElencoRisorse As Button
    Friend WithEvents lblRisorsa_Attività As Label
    Friend WithEvents panDateRicerca As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents dteDataFine As DateTimePicker
    Friend WithEvents dteDataInizio As DateTimePicker
    Friend WithEvents opzTutti As RadioButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PanelEsporta As Panel
    Friend WithEvents opzStampaSelezionati As RadioButton
    Friend WithEvents opzStampaFiltrati As RadioButton
    Friend WithEvents btnClienti As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents col_IDPlanning As DataGridViewTextBoxColumn
    Friend WithEvents col_Data As DataGridViewTextBoxColumn
    Friend WithEvents col_OraInizio As DataGridViewTextBoxColumn
    Friend WithEvents col_OraFIne As DataGridViewTextBoxColumn
    Friend WithEvents col_IDRIsorsa As DataGridViewTextBoxColumn
    Friend WithEvents IDCliente As DataGridViewTextBoxColumn
    Friend WithEvents Cliente As DataGridViewTextBoxColumn
    Friend WithEvents col_IDAttivitàEvento As DataGridViewTextBoxColumn
    Friend WithEvents col_NomeRIsorsa As DataGridViewTextBoxColumn
    Friend WithEvents colNOmeAttivitàEvento As DataGridViewTextBoxColumn
    Friend WithEvents col_DescrAttivitàDaSvolgere As DataGridViewTextBoxColumn
    Friend WithEvents GB_Periodo As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents btnElimina As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents btnStampa As Button
    Friend WithEvents btnHelp As Button
    Friend WithEvents btnApriDlgAnagrafica As Button
    Friend WithEvents txtCercaXNominativo As TextBox
    Friend WithEvents txtIDAnagr As TextBox
End Class
