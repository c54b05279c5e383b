<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEsportaDocXDatev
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEsportaDocXDatev))
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.IDDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAgente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFattFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumDDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Numerazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Esportato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Ora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCassa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.RagSociale_Nominativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatoDocumento = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.AnnoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModalitàPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleImponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleIvato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NettoAPagare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleCosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percSuImponRitAcc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RitAcconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Contante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Resto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleSaldoResiduo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Acconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pagato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDTipoDocGenerato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScontrinoEmesso = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblIMpostaCodiciEsportazione = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblTotDoc = New System.Windows.Forms.Label()
        Me.lblNumArtSel = New System.Windows.Forms.Label()
        Me.lnkreimpostaesportatoASI = New System.Windows.Forms.LinkLabel()
        Me.lnkreimpostaesportatoANo = New System.Windows.Forms.LinkLabel()
        Me.visNonEsportati = New System.Windows.Forms.CheckBox()
        Me.opzVisEsportati = New System.Windows.Forms.CheckBox()
        Me.opzEsportaRegNC = New System.Windows.Forms.CheckBox()
        Me.opzEsportaRegFattcaricoMag = New System.Windows.Forms.CheckBox()
        Me.opzEsportaNC = New System.Windows.Forms.CheckBox()
        Me.opzEsportafattImmAcc = New System.Windows.Forms.CheckBox()
        Me.cmbOrdinaPer = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbTipoDoc = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.opzDataFattFornitore = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.panDateRicerca = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dteDataFine = New System.Windows.Forms.DateTimePicker()
        Me.dteDataInizio = New System.Windows.Forms.DateTimePicker()
        Me.opzDate = New System.Windows.Forms.RadioButton()
        Me.opzAnno = New System.Windows.Forms.RadioButton()
        Me.cmbAnno1 = New System.Windows.Forms.ComboBox()
        Me.opzAdOggi = New System.Windows.Forms.RadioButton()
        Me.opzMeseCorrente = New System.Windows.Forms.RadioButton()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotImponibile = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotIVA = New System.Windows.Forms.Label()
        Me.lblTotIvato = New System.Windows.Forms.Label()
        Me.lblTotaleFatt = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MnuEsportaFiltrati = New System.Windows.Forms.Button()
        Me.MnuEsportaSelezionati = New System.Windows.Forms.Button()
        Me.btnVisualizza = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.panDateRicerca.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgElenco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgElenco.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.ColumnHeadersHeight = 22
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDocumento, Me.IDUtente, Me.IDAzienda, Me.IDAgente, Me.IDAnagrafica, Me.NumFattFornitore, Me.DataFattFornitore, Me.NumDDT, Me.DataDDT, Me.Numerazione, Me.Esportato, Me.Ora, Me.IDCassa, Me.DataDocumento, Me.TipoDocumento, Me.DescrizioneDoc, Me.RagSociale_Nominativo, Me.CodDocumento, Me.Piva, Me.CodiceFiscale, Me.StatoDocumento, Me.AnnoDocumento, Me.ModalitàPagamento, Me.TotaleImponibile, Me.TotaleIVA, Me.TotaleIvato, Me.NettoAPagare, Me.TotaleCosto, Me.percSuImponRitAcc, Me.RitAcconto, Me.Contante, Me.Resto, Me.TotaleSaldato, Me.TotaleSaldoResiduo, Me.Acconto, Me.Pagato, Me.IDTipoDocGenerato, Me.ScontrinoEmesso})
        Me.dgElenco.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgElenco.Location = New System.Drawing.Point(291, 4)
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersWidth = 4
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgElenco.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgElenco.RowTemplate.Height = 20
        Me.dgElenco.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgElenco.Size = New System.Drawing.Size(785, 500)
        Me.dgElenco.TabIndex = 3
        '
        'IDDocumento
        '
        Me.IDDocumento.DataPropertyName = "IDDocumento"
        Me.IDDocumento.HeaderText = "ID"
        Me.IDDocumento.Name = "IDDocumento"
        Me.IDDocumento.ReadOnly = True
        Me.IDDocumento.Visible = False
        Me.IDDocumento.Width = 50
        '
        'IDUtente
        '
        Me.IDUtente.DataPropertyName = "IDUtente"
        Me.IDUtente.HeaderText = "IDUtente"
        Me.IDUtente.Name = "IDUtente"
        Me.IDUtente.ReadOnly = True
        Me.IDUtente.Visible = False
        '
        'IDAzienda
        '
        Me.IDAzienda.DataPropertyName = "IDAzienda"
        Me.IDAzienda.HeaderText = "IDAzienda"
        Me.IDAzienda.Name = "IDAzienda"
        Me.IDAzienda.ReadOnly = True
        Me.IDAzienda.Visible = False
        '
        'IDAgente
        '
        Me.IDAgente.DataPropertyName = "IDAgente"
        Me.IDAgente.HeaderText = "IDAgente"
        Me.IDAgente.Name = "IDAgente"
        Me.IDAgente.ReadOnly = True
        Me.IDAgente.Visible = False
        '
        'IDAnagrafica
        '
        Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
        Me.IDAnagrafica.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica.Name = "IDAnagrafica"
        Me.IDAnagrafica.ReadOnly = True
        Me.IDAnagrafica.Visible = False
        '
        'NumFattFornitore
        '
        Me.NumFattFornitore.DataPropertyName = "NumFattFornitore"
        Me.NumFattFornitore.HeaderText = "N.Fatt.Fornitore"
        Me.NumFattFornitore.Name = "NumFattFornitore"
        Me.NumFattFornitore.ReadOnly = True
        Me.NumFattFornitore.Visible = False
        '
        'DataFattFornitore
        '
        Me.DataFattFornitore.DataPropertyName = "DataFattFornitore"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataFattFornitore.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataFattFornitore.HeaderText = "Data Fattura"
        Me.DataFattFornitore.Name = "DataFattFornitore"
        Me.DataFattFornitore.ReadOnly = True
        Me.DataFattFornitore.Visible = False
        '
        'NumDDT
        '
        Me.NumDDT.DataPropertyName = "NumDDT"
        Me.NumDDT.HeaderText = "N.DDT.Fornitore"
        Me.NumDDT.Name = "NumDDT"
        Me.NumDDT.ReadOnly = True
        Me.NumDDT.Visible = False
        '
        'DataDDT
        '
        Me.DataDDT.DataPropertyName = "DataDDT"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataDDT.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataDDT.HeaderText = "Data DDT"
        Me.DataDDT.Name = "DataDDT"
        Me.DataDDT.ReadOnly = True
        Me.DataDDT.Visible = False
        '
        'Numerazione
        '
        Me.Numerazione.DataPropertyName = "Numerazione"
        Me.Numerazione.HeaderText = "N."
        Me.Numerazione.Name = "Numerazione"
        Me.Numerazione.ReadOnly = True
        Me.Numerazione.Width = 50
        '
        'Esportato
        '
        Me.Esportato.DataPropertyName = "Esportato"
        Me.Esportato.HeaderText = "Esportato"
        Me.Esportato.Name = "Esportato"
        Me.Esportato.ReadOnly = True
        Me.Esportato.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Esportato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Esportato.Width = 70
        '
        'Ora
        '
        Me.Ora.DataPropertyName = "Ora"
        DataGridViewCellStyle3.NullValue = "---"
        Me.Ora.DefaultCellStyle = DataGridViewCellStyle3
        Me.Ora.HeaderText = "Ora"
        Me.Ora.Name = "Ora"
        Me.Ora.ReadOnly = True
        Me.Ora.Visible = False
        '
        'IDCassa
        '
        Me.IDCassa.DataPropertyName = "IDCassa"
        Me.IDCassa.HeaderText = "Cassa"
        Me.IDCassa.Name = "IDCassa"
        Me.IDCassa.ReadOnly = True
        Me.IDCassa.Visible = False
        Me.IDCassa.Width = 80
        '
        'DataDocumento
        '
        Me.DataDocumento.DataPropertyName = "DataDocumento"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataDocumento.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataDocumento.HeaderText = "Data Doc."
        Me.DataDocumento.Name = "DataDocumento"
        Me.DataDocumento.ReadOnly = True
        Me.DataDocumento.Width = 80
        '
        'TipoDocumento
        '
        Me.TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.TipoDocumento.HeaderText = "TipoDocumento"
        Me.TipoDocumento.Name = "TipoDocumento"
        Me.TipoDocumento.ReadOnly = True
        '
        'DescrizioneDoc
        '
        Me.DescrizioneDoc.ActiveLinkColor = System.Drawing.Color.Blue
        Me.DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        Me.DescrizioneDoc.DefaultCellStyle = DataGridViewCellStyle5
        Me.DescrizioneDoc.HeaderText = "Descrizione Doc"
        Me.DescrizioneDoc.Name = "DescrizioneDoc"
        Me.DescrizioneDoc.ReadOnly = True
        Me.DescrizioneDoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescrizioneDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DescrizioneDoc.Visible = False
        Me.DescrizioneDoc.Width = 320
        '
        'RagSociale_Nominativo
        '
        Me.RagSociale_Nominativo.DataPropertyName = "RagSociale_Nominativo"
        Me.RagSociale_Nominativo.HeaderText = "Rag.Sociale/Nominativo"
        Me.RagSociale_Nominativo.Name = "RagSociale_Nominativo"
        Me.RagSociale_Nominativo.ReadOnly = True
        Me.RagSociale_Nominativo.Width = 150
        '
        'CodDocumento
        '
        Me.CodDocumento.DataPropertyName = "CodDocumento"
        Me.CodDocumento.HeaderText = "CodDocumento"
        Me.CodDocumento.Name = "CodDocumento"
        Me.CodDocumento.ReadOnly = True
        '
        'Piva
        '
        Me.Piva.DataPropertyName = "Piva"
        Me.Piva.HeaderText = "Piva"
        Me.Piva.Name = "Piva"
        Me.Piva.ReadOnly = True
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.DataPropertyName = "CodiceFiscale"
        Me.CodiceFiscale.HeaderText = "Cod.Fiscale"
        Me.CodiceFiscale.Name = "CodiceFiscale"
        Me.CodiceFiscale.ReadOnly = True
        '
        'StatoDocumento
        '
        Me.StatoDocumento.ActiveLinkColor = System.Drawing.Color.Blue
        Me.StatoDocumento.DataPropertyName = "StatoDocumento"
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        Me.StatoDocumento.DefaultCellStyle = DataGridViewCellStyle6
        Me.StatoDocumento.HeaderText = "Stato Documento"
        Me.StatoDocumento.Name = "StatoDocumento"
        Me.StatoDocumento.ReadOnly = True
        Me.StatoDocumento.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StatoDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.StatoDocumento.Visible = False
        Me.StatoDocumento.Width = 150
        '
        'AnnoDocumento
        '
        Me.AnnoDocumento.DataPropertyName = "AnnoDocumento"
        Me.AnnoDocumento.HeaderText = "AnnoDocumento"
        Me.AnnoDocumento.Name = "AnnoDocumento"
        Me.AnnoDocumento.ReadOnly = True
        Me.AnnoDocumento.Visible = False
        '
        'ModalitàPagamento
        '
        Me.ModalitàPagamento.DataPropertyName = "ModalitàPagamento"
        Me.ModalitàPagamento.HeaderText = "Mod.Pagamento"
        Me.ModalitàPagamento.Name = "ModalitàPagamento"
        Me.ModalitàPagamento.ReadOnly = True
        Me.ModalitàPagamento.Visible = False
        '
        'TotaleImponibile
        '
        Me.TotaleImponibile.DataPropertyName = "TotaleImponibile"
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.TotaleImponibile.DefaultCellStyle = DataGridViewCellStyle9
        Me.TotaleImponibile.HeaderText = "Tot.Imponibile"
        Me.TotaleImponibile.Name = "TotaleImponibile"
        Me.TotaleImponibile.ReadOnly = True
        '
        'TotaleIVA
        '
        Me.TotaleIVA.DataPropertyName = "TotaleIVA"
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.TotaleIVA.DefaultCellStyle = DataGridViewCellStyle10
        Me.TotaleIVA.HeaderText = "Tot.IVA"
        Me.TotaleIVA.Name = "TotaleIVA"
        Me.TotaleIVA.ReadOnly = True
        '
        'TotaleIvato
        '
        Me.TotaleIvato.DataPropertyName = "TotaleIvato"
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.TotaleIvato.DefaultCellStyle = DataGridViewCellStyle11
        Me.TotaleIvato.HeaderText = "Tot.Ivato"
        Me.TotaleIvato.Name = "TotaleIvato"
        Me.TotaleIvato.ReadOnly = True
        '
        'NettoAPagare
        '
        Me.NettoAPagare.DataPropertyName = "NettoAPagare"
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.NettoAPagare.DefaultCellStyle = DataGridViewCellStyle12
        Me.NettoAPagare.HeaderText = "Netto A Pagare"
        Me.NettoAPagare.Name = "NettoAPagare"
        Me.NettoAPagare.ReadOnly = True
        '
        'TotaleCosto
        '
        Me.TotaleCosto.DataPropertyName = "TotaleCosto"
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = "0"
        Me.TotaleCosto.DefaultCellStyle = DataGridViewCellStyle13
        Me.TotaleCosto.HeaderText = "Tot.Costo"
        Me.TotaleCosto.Name = "TotaleCosto"
        Me.TotaleCosto.ReadOnly = True
        Me.TotaleCosto.Visible = False
        '
        'percSuImponRitAcc
        '
        Me.percSuImponRitAcc.DataPropertyName = "percSuImponRitAcc"
        Me.percSuImponRitAcc.HeaderText = "percSuImponRitAcc"
        Me.percSuImponRitAcc.Name = "percSuImponRitAcc"
        Me.percSuImponRitAcc.ReadOnly = True
        Me.percSuImponRitAcc.Visible = False
        '
        'RitAcconto
        '
        Me.RitAcconto.DataPropertyName = "RitAcconto"
        Me.RitAcconto.HeaderText = "Rit.Acconto"
        Me.RitAcconto.Name = "RitAcconto"
        Me.RitAcconto.ReadOnly = True
        Me.RitAcconto.Visible = False
        '
        'Contante
        '
        Me.Contante.DataPropertyName = "Contante"
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = "0"
        Me.Contante.DefaultCellStyle = DataGridViewCellStyle14
        Me.Contante.HeaderText = "Contante"
        Me.Contante.Name = "Contante"
        Me.Contante.ReadOnly = True
        Me.Contante.Visible = False
        '
        'Resto
        '
        Me.Resto.DataPropertyName = "Resto"
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = "0"
        Me.Resto.DefaultCellStyle = DataGridViewCellStyle15
        Me.Resto.HeaderText = "Resto"
        Me.Resto.Name = "Resto"
        Me.Resto.ReadOnly = True
        Me.Resto.Visible = False
        '
        'TotaleSaldato
        '
        Me.TotaleSaldato.DataPropertyName = "TotaleSaldato"
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.TotaleSaldato.DefaultCellStyle = DataGridViewCellStyle16
        Me.TotaleSaldato.HeaderText = "Tot.Saldato"
        Me.TotaleSaldato.Name = "TotaleSaldato"
        Me.TotaleSaldato.ReadOnly = True
        Me.TotaleSaldato.Visible = False
        '
        'TotaleSaldoResiduo
        '
        Me.TotaleSaldoResiduo.DataPropertyName = "TotaleSaldoResiduo"
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = "0"
        Me.TotaleSaldoResiduo.DefaultCellStyle = DataGridViewCellStyle17
        Me.TotaleSaldoResiduo.HeaderText = "Tot.Saldo Residuo"
        Me.TotaleSaldoResiduo.Name = "TotaleSaldoResiduo"
        Me.TotaleSaldoResiduo.ReadOnly = True
        Me.TotaleSaldoResiduo.Visible = False
        '
        'Acconto
        '
        Me.Acconto.DataPropertyName = "Acconto"
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = "0"
        Me.Acconto.DefaultCellStyle = DataGridViewCellStyle18
        Me.Acconto.HeaderText = "Acconto"
        Me.Acconto.Name = "Acconto"
        Me.Acconto.ReadOnly = True
        Me.Acconto.Visible = False
        '
        'Pagato
        '
        Me.Pagato.DataPropertyName = "Pagato"
        Me.Pagato.HeaderText = "Pagato"
        Me.Pagato.Name = "Pagato"
        Me.Pagato.ReadOnly = True
        Me.Pagato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Pagato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Pagato.Visible = False
        '
        'IDTipoDocGenerato
        '
        Me.IDTipoDocGenerato.DataPropertyName = "IDTipoDocGenerato"
        DataGridViewCellStyle19.NullValue = "0"
        Me.IDTipoDocGenerato.DefaultCellStyle = DataGridViewCellStyle19
        Me.IDTipoDocGenerato.HeaderText = "IDTipoDocGenerato"
        Me.IDTipoDocGenerato.Name = "IDTipoDocGenerato"
        Me.IDTipoDocGenerato.ReadOnly = True
        Me.IDTipoDocGenerato.Visible = False
        '
        'ScontrinoEmesso
        '
        Me.ScontrinoEmesso.DataPropertyName = "ScontrinoEmesso"
        Me.ScontrinoEmesso.HeaderText = "Scontrino"
        Me.ScontrinoEmesso.Name = "ScontrinoEmesso"
        Me.ScontrinoEmesso.ReadOnly = True
        Me.ScontrinoEmesso.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblIMpostaCodiciEsportazione)
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Controls.Add(Me.lnkreimpostaesportatoASI)
        Me.Panel4.Controls.Add(Me.lnkreimpostaesportatoANo)
        Me.Panel4.Controls.Add(Me.visNonEsportati)
        Me.Panel4.Controls.Add(Me.opzVisEsportati)
        Me.Panel4.Controls.Add(Me.opzEsportaRegNC)
        Me.Panel4.Controls.Add(Me.opzEsportaRegFattcaricoMag)
        Me.Panel4.Controls.Add(Me.opzEsportaNC)
        Me.Panel4.Controls.Add(Me.opzEsportafattImmAcc)
        Me.Panel4.Controls.Add(Me.cmbOrdinaPer)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.cmbTipoDoc)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(5, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(282, 570)
        Me.Panel4.TabIndex = 93
        '
        'lblIMpostaCodiciEsportazione
        '
        Me.lblIMpostaCodiciEsportazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIMpostaCodiciEsportazione.AutoSize = True
        Me.lblIMpostaCodiciEsportazione.BackColor = System.Drawing.Color.Transparent
        Me.lblIMpostaCodiciEsportazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblIMpostaCodiciEsportazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIMpostaCodiciEsportazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIMpostaCodiciEsportazione.ForeColor = System.Drawing.Color.Blue
        Me.lblIMpostaCodiciEsportazione.Location = New System.Drawing.Point(9, 547)
        Me.lblIMpostaCodiciEsportazione.Name = "lblIMpostaCodiciEsportazione"
        Me.lblIMpostaCodiciEsportazione.Size = New System.Drawing.Size(111, 13)
        Me.lblIMpostaCodiciEsportazione.TabIndex = 739
        Me.lblIMpostaCodiciEsportazione.Text = "Impostazioni DATEV"
        Me.lblIMpostaCodiciEsportazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.lblTotDoc)
        Me.GroupBox1.Controls.Add(Me.lblNumArtSel)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 462)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 70)
        Me.GroupBox1.TabIndex = 733
        Me.GroupBox1.TabStop = False
        '
        'lblTotDoc
        '
        Me.lblTotDoc.AutoSize = True
        Me.lblTotDoc.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotDoc.ForeColor = System.Drawing.Color.Navy
        Me.lblTotDoc.Location = New System.Drawing.Point(6, 11)
        Me.lblTotDoc.Name = "lblTotDoc"
        Me.lblTotDoc.Size = New System.Drawing.Size(106, 13)
        Me.lblTotDoc.TabIndex = 595
        Me.lblTotDoc.Text = "N° Tot. Doc Filtrati: "
        '
        'lblNumArtSel
        '
        Me.lblNumArtSel.AutoSize = True
        Me.lblNumArtSel.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumArtSel.ForeColor = System.Drawing.Color.Navy
        Me.lblNumArtSel.Location = New System.Drawing.Point(6, 37)
        Me.lblNumArtSel.Name = "lblNumArtSel"
        Me.lblNumArtSel.Size = New System.Drawing.Size(128, 13)
        Me.lblNumArtSel.TabIndex = 598
        Me.lblNumArtSel.Text = "N° Tot. Doc selezionati :"
        '
        'lnkreimpostaesportatoASI
        '
        Me.lnkreimpostaesportatoASI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkreimpostaesportatoASI.AutoSize = True
        Me.lnkreimpostaesportatoASI.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkreimpostaesportatoASI.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkreimpostaesportatoASI.Location = New System.Drawing.Point(5, 394)
        Me.lnkreimpostaesportatoASI.Name = "lnkreimpostaesportatoASI"
        Me.lnkreimpostaesportatoASI.Size = New System.Drawing.Size(151, 13)
        Me.lnkreimpostaesportatoASI.TabIndex = 732
        Me.lnkreimpostaesportatoASI.TabStop = True
        Me.lnkreimpostaesportatoASI.Text = "REIMPOSTA ESPORTATO = SI"
        Me.lnkreimpostaesportatoASI.Visible = False
        '
        'lnkreimpostaesportatoANo
        '
        Me.lnkreimpostaesportatoANo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkreimpostaesportatoANo.AutoSize = True
        Me.lnkreimpostaesportatoANo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkreimpostaesportatoANo.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkreimpostaesportatoANo.Location = New System.Drawing.Point(5, 367)
        Me.lnkreimpostaesportatoANo.Name = "lnkreimpostaesportatoANo"
        Me.lnkreimpostaesportatoANo.Size = New System.Drawing.Size(159, 13)
        Me.lnkreimpostaesportatoANo.TabIndex = 731
        Me.lnkreimpostaesportatoANo.TabStop = True
        Me.lnkreimpostaesportatoANo.Text = "REIMPOSTA ESPORTATO = NO"
        Me.lnkreimpostaesportatoANo.Visible = False
        '
        'visNonEsportati
        '
        Me.visNonEsportati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.visNonEsportati.AutoSize = True
        Me.visNonEsportati.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.visNonEsportati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.visNonEsportati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.visNonEsportati.Location = New System.Drawing.Point(144, 330)
        Me.visNonEsportati.Name = "visNonEsportati"
        Me.visNonEsportati.Size = New System.Drawing.Size(125, 17)
        Me.visNonEsportati.TabIndex = 730
        Me.visNonEsportati.Text = "Filtra non Esportati"
        Me.visNonEsportati.UseVisualStyleBackColor = False
        '
        'opzVisEsportati
        '
        Me.opzVisEsportati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opzVisEsportati.AutoSize = True
        Me.opzVisEsportati.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.opzVisEsportati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisEsportati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzVisEsportati.Location = New System.Drawing.Point(12, 330)
        Me.opzVisEsportati.Name = "opzVisEsportati"
        Me.opzVisEsportati.Size = New System.Drawing.Size(126, 17)
        Me.opzVisEsportati.TabIndex = 729
        Me.opzVisEsportati.Text = "Filtra solo Esportati"
        Me.opzVisEsportati.UseVisualStyleBackColor = False
        '
        'opzEsportaRegNC
        '
        Me.opzEsportaRegNC.AutoSize = True
        Me.opzEsportaRegNC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEsportaRegNC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEsportaRegNC.Location = New System.Drawing.Point(10, 126)
        Me.opzEsportaRegNC.Name = "opzEsportaRegNC"
        Me.opzEsportaRegNC.Size = New System.Drawing.Size(258, 17)
        Me.opzEsportaRegNC.TabIndex = 721
        Me.opzEsportaRegNC.Text = "Esporta Registrazione Note Credito Fornitore"
        Me.opzEsportaRegNC.UseVisualStyleBackColor = True
        '
        'opzEsportaRegFattcaricoMag
        '
        Me.opzEsportaRegFattcaricoMag.AutoSize = True
        Me.opzEsportaRegFattcaricoMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEsportaRegFattcaricoMag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEsportaRegFattcaricoMag.Location = New System.Drawing.Point(10, 103)
        Me.opzEsportaRegFattcaricoMag.Name = "opzEsportaRegFattcaricoMag"
        Me.opzEsportaRegFattcaricoMag.Size = New System.Drawing.Size(178, 17)
        Me.opzEsportaRegFattcaricoMag.TabIndex = 720
        Me.opzEsportaRegFattcaricoMag.Text = "Esporta Registrazione Fatture"
        Me.opzEsportaRegFattcaricoMag.UseVisualStyleBackColor = True
        '
        'opzEsportaNC
        '
        Me.opzEsportaNC.AutoSize = True
        Me.opzEsportaNC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEsportaNC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEsportaNC.Location = New System.Drawing.Point(10, 80)
        Me.opzEsportaNC.Name = "opzEsportaNC"
        Me.opzEsportaNC.Size = New System.Drawing.Size(147, 17)
        Me.opzEsportaNC.TabIndex = 719
        Me.opzEsportaNC.Text = "Esporta Note di Credito"
        Me.opzEsportaNC.UseVisualStyleBackColor = True
        '
        'opzEsportafattImmAcc
        '
        Me.opzEsportafattImmAcc.AutoSize = True
        Me.opzEsportafattImmAcc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEsportafattImmAcc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEsportafattImmAcc.Location = New System.Drawing.Point(10, 57)
        Me.opzEsportafattImmAcc.Name = "opzEsportafattImmAcc"
        Me.opzEsportafattImmAcc.Size = New System.Drawing.Size(153, 17)
        Me.opzEsportafattImmAcc.TabIndex = 717
        Me.opzEsportafattImmAcc.Text = "Esporta Fatture Imm/Acc."
        Me.opzEsportafattImmAcc.UseVisualStyleBackColor = True
        '
        'cmbOrdinaPer
        '
        Me.cmbOrdinaPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOrdinaPer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbOrdinaPer.DisplayMember = "Magazzino"
        Me.cmbOrdinaPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdinaPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdinaPer.FormattingEnabled = True
        Me.cmbOrdinaPer.Items.AddRange(New Object() {"Data Documento", "Numero Documento", "Rag. Sociale / Nominativo"})
        Me.cmbOrdinaPer.Location = New System.Drawing.Point(3, 435)
        Me.cmbOrdinaPer.Name = "cmbOrdinaPer"
        Me.cmbOrdinaPer.Size = New System.Drawing.Size(257, 23)
        Me.cmbOrdinaPer.TabIndex = 716
        Me.cmbOrdinaPer.ValueMember = "IDMagazzino"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(5, 420)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 715
        Me.Label2.Text = "Ordina Doc. per"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoDoc.DisplayMember = "Magazzino"
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.Items.AddRange(New Object() {"Documenti Emessi", "Documenti Ricevuti"})
        Me.cmbTipoDoc.Location = New System.Drawing.Point(5, 21)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(257, 21)
        Me.cmbTipoDoc.TabIndex = 714
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.opzDataFattFornitore)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.panDateRicerca)
        Me.Panel6.Controls.Add(Me.opzDate)
        Me.Panel6.Controls.Add(Me.opzAnno)
        Me.Panel6.Controls.Add(Me.cmbAnno1)
        Me.Panel6.Controls.Add(Me.opzAdOggi)
        Me.Panel6.Controls.Add(Me.opzMeseCorrente)
        Me.Panel6.Controls.Add(Me.opzGiornoCorr)
        Me.Panel6.Controls.Add(Me.ShapeContainer4)
        Me.Panel6.Location = New System.Drawing.Point(0, 162)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(282, 148)
        Me.Panel6.TabIndex = 565
        '
        'opzDataFattFornitore
        '
        Me.opzDataFattFornitore.AutoSize = True
        Me.opzDataFattFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDataFattFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDataFattFornitore.Location = New System.Drawing.Point(134, 88)
        Me.opzDataFattFornitore.Name = "opzDataFattFornitore"
        Me.opzDataFattFornitore.Size = New System.Drawing.Size(140, 17)
        Me.opzDataFattFornitore.TabIndex = 558
        Me.opzDataFattFornitore.Text = "Data Fatture Fornitore"
        Me.opzDataFattFornitore.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(108, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 557
        Me.Label6.Text = "Periodo"
        '
        'panDateRicerca
        '
        Me.panDateRicerca.Controls.Add(Me.Label9)
        Me.panDateRicerca.Controls.Add(Me.Label10)
        Me.panDateRicerca.Controls.Add(Me.dteDataFine)
        Me.panDateRicerca.Controls.Add(Me.dteDataInizio)
        Me.panDateRicerca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panDateRicerca.Location = New System.Drawing.Point(6, 106)
        Me.panDateRicerca.Name = "panDateRicerca"
        Me.panDateRicerca.Size = New System.Drawing.Size(253, 40)
        Me.panDateRicerca.TabIndex = 6
        Me.panDateRicerca.Visible = False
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
        Me.Label10.Size = New System.Drawing.Size(96, 15)
        Me.Label10.TabIndex = 565
        Me.Label10.Text = "Data Inizio"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dteDataFine
        '
        Me.dteDataFine.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.opzDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzDate.Location = New System.Drawing.Point(6, 87)
        Me.opzDate.Name = "opzDate"
        Me.opzDate.Size = New System.Drawing.Size(126, 17)
        Me.opzDate.TabIndex = 5
        Me.opzDate.Text = "Cerca per Data Reg."
        Me.opzDate.UseVisualStyleBackColor = True
        '
        'opzAnno
        '
        Me.opzAnno.AutoSize = True
        Me.opzAnno.BackColor = System.Drawing.Color.Transparent
        Me.opzAnno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAnno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAnno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAnno.Location = New System.Drawing.Point(134, 57)
        Me.opzAnno.Name = "opzAnno"
        Me.opzAnno.Size = New System.Drawing.Size(72, 17)
        Me.opzAnno.TabIndex = 3
        Me.opzAnno.Text = "Per Anno"
        Me.opzAnno.UseVisualStyleBackColor = False
        '
        'cmbAnno1
        '
        Me.cmbAnno1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAnno1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAnno1.FormattingEnabled = True
        Me.cmbAnno1.Items.AddRange(New Object() {"2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.cmbAnno1.Location = New System.Drawing.Point(206, 57)
        Me.cmbAnno1.Name = "cmbAnno1"
        Me.cmbAnno1.Size = New System.Drawing.Size(71, 21)
        Me.cmbAnno1.TabIndex = 4
        Me.cmbAnno1.Visible = False
        '
        'opzAdOggi
        '
        Me.opzAdOggi.AutoSize = True
        Me.opzAdOggi.BackColor = System.Drawing.Color.Transparent
        Me.opzAdOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzAdOggi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzAdOggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opzAdOggi.Location = New System.Drawing.Point(7, 57)
        Me.opzAdOggi.Name = "opzAdOggi"
        Me.opzAdOggi.Size = New System.Drawing.Size(93, 17)
        Me.opzAdOggi.TabIndex = 2
        Me.opzAdOggi.Text = "Fino ad Oggi"
        Me.opzAdOggi.UseVisualStyleBackColor = False
        '
        'opzMeseCorrente
        '
        Me.opzMeseCorrente.AutoSize = True
        Me.opzMeseCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzMeseCorrente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzMeseCorrente.Location = New System.Drawing.Point(134, 27)
        Me.opzMeseCorrente.Name = "opzMeseCorrente"
        Me.opzMeseCorrente.Size = New System.Drawing.Size(98, 17)
        Me.opzMeseCorrente.TabIndex = 1
        Me.opzMeseCorrente.Text = "Mese corrente"
        Me.opzMeseCorrente.UseVisualStyleBackColor = True
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.AutoSize = True
        Me.opzGiornoCorr.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzGiornoCorr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzGiornoCorr.Checked = True
        Me.opzGiornoCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGiornoCorr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzGiornoCorr.ForeColor = System.Drawing.Color.White
        Me.opzGiornoCorr.Location = New System.Drawing.Point(6, 27)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(107, 17)
        Me.opzGiornoCorr.TabIndex = 0
        Me.opzGiornoCorr.TabStop = True
        Me.opzGiornoCorr.Text = "Giorno corrente"
        Me.opzGiornoCorr.UseVisualStyleBackColor = False
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer4.Size = New System.Drawing.Size(282, 148)
        Me.ShapeContainer4.TabIndex = 7
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.DarkBlue
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 9
        Me.LineShape1.X2 = 255
        Me.LineShape1.Y1 = 18
        Me.LineShape1.Y2 = 18
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(3, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 13)
        Me.Label13.TabIndex = 543
        Me.Label13.Text = "Tipo Documento"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(320, 12)
        Me.ProgressBar1.TabIndex = 514
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(470, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 739
        Me.Label5.Text = " Totale Imponibile"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotImponibile
        '
        Me.lblTotImponibile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotImponibile.AutoSize = True
        Me.lblTotImponibile.BackColor = System.Drawing.Color.Transparent
        Me.lblTotImponibile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotImponibile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotImponibile.ForeColor = System.Drawing.Color.Blue
        Me.lblTotImponibile.Location = New System.Drawing.Point(568, 2)
        Me.lblTotImponibile.Name = "lblTotImponibile"
        Me.lblTotImponibile.Size = New System.Drawing.Size(31, 15)
        Me.lblTotImponibile.TabIndex = 738
        Me.lblTotImponibile.Text = "0,00"
        Me.lblTotImponibile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(329, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 737
        Me.Label3.Text = "Totale IVA"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotIVA
        '
        Me.lblTotIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotIVA.AutoSize = True
        Me.lblTotIVA.BackColor = System.Drawing.Color.Transparent
        Me.lblTotIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotIVA.ForeColor = System.Drawing.Color.Blue
        Me.lblTotIVA.Location = New System.Drawing.Point(393, 2)
        Me.lblTotIVA.Name = "lblTotIVA"
        Me.lblTotIVA.Size = New System.Drawing.Size(31, 15)
        Me.lblTotIVA.TabIndex = 736
        Me.lblTotIVA.Text = "0,00"
        Me.lblTotIVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotIvato
        '
        Me.lblTotIvato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotIvato.AutoSize = True
        Me.lblTotIvato.Location = New System.Drawing.Point(637, 2)
        Me.lblTotIvato.Name = "lblTotIvato"
        Me.lblTotIvato.Size = New System.Drawing.Size(75, 13)
        Me.lblTotIvato.TabIndex = 735
        Me.lblTotIvato.Text = " Totale.  Ivato"
        Me.lblTotIvato.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotaleFatt
        '
        Me.lblTotaleFatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotaleFatt.AutoSize = True
        Me.lblTotaleFatt.BackColor = System.Drawing.Color.Transparent
        Me.lblTotaleFatt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleFatt.ForeColor = System.Drawing.Color.Blue
        Me.lblTotaleFatt.Location = New System.Drawing.Point(717, 2)
        Me.lblTotaleFatt.Name = "lblTotaleFatt"
        Me.lblTotaleFatt.Size = New System.Drawing.Size(31, 15)
        Me.lblTotaleFatt.TabIndex = 734
        Me.lblTotaleFatt.Text = "0,00"
        Me.lblTotaleFatt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.MnuEsportaFiltrati)
        Me.Panel1.Controls.Add(Me.MnuEsportaSelezionati)
        Me.Panel1.Controls.Add(Me.btnVisualizza)
        Me.Panel1.Controls.Add(Me.btnChiudi)
        Me.Panel1.Location = New System.Drawing.Point(291, 524)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(785, 50)
        Me.Panel1.TabIndex = 741
        '
        'MnuEsportaFiltrati
        '
        Me.MnuEsportaFiltrati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnuEsportaFiltrati.BackColor = System.Drawing.Color.GhostWhite
        Me.MnuEsportaFiltrati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuEsportaFiltrati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MnuEsportaFiltrati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuEsportaFiltrati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuEsportaFiltrati.ForeColor = System.Drawing.Color.Black
        Me.MnuEsportaFiltrati.Image = Global.GalsaNor.My.Resources.Resources.w10_microsoft_excel_32px
        Me.MnuEsportaFiltrati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MnuEsportaFiltrati.Location = New System.Drawing.Point(346, 3)
        Me.MnuEsportaFiltrati.Name = "MnuEsportaFiltrati"
        Me.MnuEsportaFiltrati.Size = New System.Drawing.Size(108, 40)
        Me.MnuEsportaFiltrati.TabIndex = 1007
        Me.MnuEsportaFiltrati.TabStop = False
        Me.MnuEsportaFiltrati.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Filtrati"
        Me.MnuEsportaFiltrati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MnuEsportaFiltrati.UseVisualStyleBackColor = False
        '
        'MnuEsportaSelezionati
        '
        Me.MnuEsportaSelezionati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnuEsportaSelezionati.BackColor = System.Drawing.Color.GhostWhite
        Me.MnuEsportaSelezionati.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MnuEsportaSelezionati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MnuEsportaSelezionati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MnuEsportaSelezionati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuEsportaSelezionati.ForeColor = System.Drawing.Color.Black
        Me.MnuEsportaSelezionati.Image = Global.GalsaNor.My.Resources.Resources.w10_microsoft_excel_32px
        Me.MnuEsportaSelezionati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MnuEsportaSelezionati.Location = New System.Drawing.Point(454, 3)
        Me.MnuEsportaSelezionati.Name = "MnuEsportaSelezionati"
        Me.MnuEsportaSelezionati.Size = New System.Drawing.Size(108, 40)
        Me.MnuEsportaSelezionati.TabIndex = 1006
        Me.MnuEsportaSelezionati.TabStop = False
        Me.MnuEsportaSelezionati.Text = "Esporta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selezionati"
        Me.MnuEsportaSelezionati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MnuEsportaSelezionati.UseVisualStyleBackColor = False
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizza.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVisualizza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVisualizza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisualizza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizza.ForeColor = System.Drawing.Color.Black
        Me.btnVisualizza.Image = Global.GalsaNor.My.Resources.Resources.w10_viewallegato32
        Me.btnVisualizza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualizza.Location = New System.Drawing.Point(562, 3)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(108, 40)
        Me.btnVisualizza.TabIndex = 1005
        Me.btnVisualizza.TabStop = False
        Me.btnVisualizza.Text = "Visualizza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnVisualizza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualizza.UseVisualStyleBackColor = False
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
        Me.btnChiudi.Image = Global.GalsaNor.My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(670, 3)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(108, 40)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblTotIvato)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblTotaleFatt)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lblTotIVA)
        Me.Panel2.Controls.Add(Me.lblTotImponibile)
        Me.Panel2.Location = New System.Drawing.Point(291, 504)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(785, 20)
        Me.Panel2.TabIndex = 742
        '
        'FrmEsportaDocXDatev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1079, 578)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgElenco)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEsportaDocXDatev"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esportazione Documenti"
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.panDateRicerca.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgElenco As System.Windows.Forms.DataGridView
    Friend WithEvents CognomeAgenteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeAgenteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents opzAnno As System.Windows.Forms.RadioButton
    Friend WithEvents panDateRicerca As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dteDataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents dteDataInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbAnno1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents opzGiornoCorr As System.Windows.Forms.RadioButton
    Friend WithEvents opzMeseCorrente As System.Windows.Forms.RadioButton
    Friend WithEvents opzDate As System.Windows.Forms.RadioButton
    Friend WithEvents opzAdOggi As System.Windows.Forms.RadioButton
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents DescrizioneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercRitAccontoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDFatturaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SocietàCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PivaCL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscaleCL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndirizzoCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CittàCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProvinciaCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CapCLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents cmbTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOrdinaPer As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents opzDataFattFornitore As System.Windows.Forms.RadioButton
    Friend WithEvents opzEsportaNC As System.Windows.Forms.CheckBox
    Friend WithEvents opzEsportafattImmAcc As System.Windows.Forms.CheckBox
    Friend WithEvents opzEsportaRegNC As System.Windows.Forms.CheckBox
    Friend WithEvents opzEsportaRegFattcaricoMag As System.Windows.Forms.CheckBox
    Friend WithEvents visNonEsportati As System.Windows.Forms.CheckBox
    Friend WithEvents opzVisEsportati As System.Windows.Forms.CheckBox
    Friend WithEvents lnkreimpostaesportatoANo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTotImponibile As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotIVA As System.Windows.Forms.Label
    Friend WithEvents lblTotIvato As System.Windows.Forms.Label
    Friend WithEvents lblTotaleFatt As System.Windows.Forms.Label
    Friend WithEvents IDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDUtente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAzienda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAgente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumFattFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataFattFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumDDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Numerazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Esportato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Ora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCassa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDoc As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents RagSociale_Nominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatoDocumento As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents AnnoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModalitàPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleIVA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NettoAPagare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents percSuImponRitAcc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RitAcconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Resto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleSaldato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleSaldoResiduo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Acconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pagato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDTipoDocGenerato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScontrinoEmesso As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents lnkreimpostaesportatoASI As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotDoc As System.Windows.Forms.Label
    Friend WithEvents lblNumArtSel As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblIMpostaCodiciEsportazione As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnVisualizza As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents MnuEsportaFiltrati As System.Windows.Forms.Button
    Friend WithEvents MnuEsportaSelezionati As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
