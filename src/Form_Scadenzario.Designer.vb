Partial Class Form_Scadenzario
    Inherits System.Windows.Forms.Form

    'NOTE: the procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgAssegniUscita = New System.Windows.Forms.DataGridView()
        Me.DataGridViewLinkColumn1 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColAssegnoIncassatoU = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgAssegniEntrata = New System.Windows.Forms.DataGridView()
        Me.ncol_DescrizioneDoc = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.ncol_Acconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Saldato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Entrata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ncol_Uscita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColAssegnoIncassato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TreeViewFatture = New System.Windows.Forms.TreeView()
        Me.visAssegniScaduti = New System.Windows.Forms.CheckBox()
        Me.visScadenzeScadute = New System.Windows.Forms.CheckBox()
        Me.dgScadenzeEntrata = New System.Windows.Forms.DataGridView()
        Me.col_immagineE = New System.Windows.Forms.DataGridViewImageColumn()
        Me.opzVisualizzaAlProssimoAvvio = New System.Windows.Forms.CheckBox()
        Me.TreeViewArticoli = New System.Windows.Forms.TreeView()
        Me.TabArtLottiSeriali = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DgScadenzeArt = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPageScadenze = New System.Windows.Forms.TabPage()
        Me.dgPlanning = New System.Windows.Forms.DataGridView()
        Me.btnAppuntamento = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dgScadenzeUscite = New System.Windows.Forms.DataGridView()
        Me.col_immagineU = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgPromemoria = New System.Windows.Forms.DataGridView()
        Me.colMostraDopoLaScadenza = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnPromemoria = New System.Windows.Forms.Button()
        Me.TabPageDettagli = New System.Windows.Forms.TabPage()
        Me.strDataCorrente = New System.Windows.Forms.DateTimePicker()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ckboxLottiScaduti = New System.Windows.Forms.CheckBox()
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenza_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NGiorniScad_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoScadenza_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContatto_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDoc_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAppuntamento_PL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idArt_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Articolo_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenzaArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumAllaScadArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumento_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenza_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagrafica_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NGiorniScad_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoScadenza_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContatto_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDoc_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAppuntamento_PR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumentoU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenzaU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagraficaU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NGiorniScadU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoScadenzaU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContattoU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAppuntamentoU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDocumentoE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenzaE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAnagraficaE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NGiorniScadE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoScadenzaE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoContattoE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTipoDocE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAppuntamentoE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_Fornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDPagamentoU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDClienteU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoRataFornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataVersamentoAssegnoU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataFattura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_IDModPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_TipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_NumeroDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_TipoPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_AccreditoIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DescrizionePagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoSaldato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_ImportoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ncol_DataScadenzaRata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataVersamentoAssegno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgAssegniUscita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgAssegniEntrata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgScadenzeEntrata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabArtLottiSeriali.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DgScadenzeArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPageScadenze.SuspendLayout()
        CType(Me.dgPlanning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.dgScadenzeUscite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.dgPromemoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageDettagli.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.dgAssegniUscita)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.dgAssegniEntrata)
        Me.Panel1.Controls.Add(Me.TreeViewFatture)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(921, 594)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.ShapeContainer1)
        Me.Panel4.Location = New System.Drawing.Point(727, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(189, 345)
        Me.Panel4.TabIndex = 73
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Label7.ForeColor = System.Drawing.Color.Orange
        Me.Label7.Location = New System.Drawing.Point(41, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Assegni in Uscita"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Label6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label6.Location = New System.Drawing.Point(41, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Assegni in Entrata"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(41, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Pagamenti in Uscita"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(41, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Pagamenti in Entrata"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(185, 341)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape4
        '
        Me.RectangleShape4.BackColor = System.Drawing.Color.Orange
        Me.RectangleShape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape4.FillColor = System.Drawing.Color.Green
        Me.RectangleShape4.FillGradientColor = System.Drawing.Color.Green
        Me.RectangleShape4.Location = New System.Drawing.Point(14, 104)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.SelectionColor = System.Drawing.Color.Green
        Me.RectangleShape4.Size = New System.Drawing.Size(15, 15)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BackColor = System.Drawing.SystemColors.Highlight
        Me.RectangleShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape3.FillColor = System.Drawing.Color.Green
        Me.RectangleShape3.FillGradientColor = System.Drawing.Color.Green
        Me.RectangleShape3.Location = New System.Drawing.Point(14, 72)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.SelectionColor = System.Drawing.Color.Green
        Me.RectangleShape3.Size = New System.Drawing.Size(15, 15)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackColor = System.Drawing.Color.Red
        Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape2.FillColor = System.Drawing.Color.Green
        Me.RectangleShape2.FillGradientColor = System.Drawing.Color.Green
        Me.RectangleShape2.Location = New System.Drawing.Point(14, 43)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.SelectionColor = System.Drawing.Color.Green
        Me.RectangleShape2.Size = New System.Drawing.Size(15, 15)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.Green
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.FillColor = System.Drawing.Color.Green
        Me.RectangleShape1.FillGradientColor = System.Drawing.Color.Green
        Me.RectangleShape1.Location = New System.Drawing.Point(14, 10)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.SelectionColor = System.Drawing.Color.Green
        Me.RectangleShape1.Size = New System.Drawing.Size(15, 15)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox9)
        Me.Panel3.Controls.Add(Me.PictureBox10)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(466, 358)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(450, 31)
        Me.Panel3.TabIndex = 72
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.w10_check_book_25px
        Me.PictureBox9.Location = New System.Drawing.Point(420, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 10
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.w10_minus_25px
        Me.PictureBox10.Location = New System.Drawing.Point(395, 4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 9
        Me.PictureBox10.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Label3.Location = New System.Drawing.Point(151, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 25)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Assegni in uscita"
        '
        'dgAssegniUscita
        '
        Me.dgAssegniUscita.AllowUserToAddRows = False
        Me.dgAssegniUscita.AllowUserToDeleteRows = False
        Me.dgAssegniUscita.AllowUserToResizeColumns = False
        Me.dgAssegniUscita.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.dgAssegniUscita.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgAssegniUscita.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAssegniUscita.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgAssegniUscita.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAssegniUscita.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ncol_Fornitore, Me.DataGridViewTextBoxColumn2, Me.ncol_IDPagamentoU, Me.ncol_IDClienteU, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewLinkColumn1, Me.DataGridViewTextBoxColumn8, Me.ncol_ImportoRataFornitore, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.ColAssegnoIncassatoU, Me.ColDataVersamentoAssegnoU})
        Me.dgAssegniUscita.GridColor = System.Drawing.Color.Black
        Me.dgAssegniUscita.Location = New System.Drawing.Point(466, 389)
        Me.dgAssegniUscita.Name = "dgAssegniUscita"
        Me.dgAssegniUscita.ReadOnly = True
        Me.dgAssegniUscita.RowHeadersVisible = False
        Me.dgAssegniUscita.RowHeadersWidth = 4
        Me.dgAssegniUscita.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgAssegniUscita.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgAssegniUscita.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgAssegniUscita.RowTemplate.Height = 20
        Me.dgAssegniUscita.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAssegniUscita.Size = New System.Drawing.Size(450, 178)
        Me.dgAssegniUscita.TabIndex = 71
        '
        'DataGridViewLinkColumn1
        '
        Me.DataGridViewLinkColumn1.DataPropertyName = "DescrizioneDoc"
        Me.DataGridViewLinkColumn1.HeaderText = "Descrizione Doc."
        Me.DataGridViewLinkColumn1.Name = "DataGridViewLinkColumn1"
        Me.DataGridViewLinkColumn1.ReadOnly = True
        Me.DataGridViewLinkColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn1.Visible = False
        Me.DataGridViewLinkColumn1.Width = 350
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Acconto"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Acconto"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Visible = False
        Me.DataGridViewCheckBoxColumn1.Width = 60
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "Saldato"
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Saldato"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.ReadOnly = True
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn2.Visible = False
        Me.DataGridViewCheckBoxColumn2.Width = 60
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.DataPropertyName = "Entrata"
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Entrata"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.ReadOnly = True
        Me.DataGridViewCheckBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn3.Visible = False
        Me.DataGridViewCheckBoxColumn3.Width = 60
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.DataPropertyName = "Uscita"
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Uscita"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.ReadOnly = True
        Me.DataGridViewCheckBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn4.Visible = False
        Me.DataGridViewCheckBoxColumn4.Width = 60
        '
        'ColAssegnoIncassatoU
        '
        Me.ColAssegnoIncassatoU.DataPropertyName = "AssegnoIncassato"
        Me.ColAssegnoIncassatoU.HeaderText = "Assegno Incassato(*)"
        Me.ColAssegnoIncassatoU.Name = "ColAssegnoIncassatoU"
        Me.ColAssegnoIncassatoU.ReadOnly = True
        Me.ColAssegnoIncassatoU.Width = 70
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 573)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(515, 13)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "(*) Cliccando sulla riga è possibile incassare gli assegni di tutte le fatture del" & _
    " cliente o del fornitore."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.PictureBox8)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(7, 358)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(450, 31)
        Me.Panel2.TabIndex = 69
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.w10_check_book_25px
        Me.PictureBox7.Location = New System.Drawing.Point(422, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 8
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.w10_add_25px
        Me.PictureBox8.Location = New System.Drawing.Point(397, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 7
        Me.PictureBox8.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic)
        Me.Label1.Location = New System.Drawing.Point(145, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Assegni in entrata"
        '
        'dgAssegniEntrata
        '
        Me.dgAssegniEntrata.AllowUserToAddRows = False
        Me.dgAssegniEntrata.AllowUserToDeleteRows = False
        Me.dgAssegniEntrata.AllowUserToResizeColumns = False
        Me.dgAssegniEntrata.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gainsboro
        Me.dgAssegniEntrata.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgAssegniEntrata.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAssegniEntrata.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgAssegniEntrata.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAssegniEntrata.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Cliente, Me.ncol_DataFattura, Me.ncol_IDPagamento, Me.ncol_IDCliente, Me.ncol_IDModPagamento, Me.ncol_TipoDocumento, Me.ncol_NumeroDocumento, Me.ncol_DescrizioneDoc, Me.ncol_TipoPagamento, Me.ncol_ImportoRata, Me.ncol_AccreditoIn, Me.ncol_DescrizionePagamento, Me.ncol_ImportoSaldato, Me.ncol_DataPagamento, Me.ncol_Acconto, Me.ncol_Saldato, Me.ncol_Entrata, Me.ncol_Uscita, Me.ncol_ImportoDocumento, Me.ncol_DataScadenzaRata, Me.ColAssegnoIncassato, Me.ColDataVersamentoAssegno})
        Me.dgAssegniEntrata.GridColor = System.Drawing.Color.Black
        Me.dgAssegniEntrata.Location = New System.Drawing.Point(7, 389)
        Me.dgAssegniEntrata.Name = "dgAssegniEntrata"
        Me.dgAssegniEntrata.ReadOnly = True
        Me.dgAssegniEntrata.RowHeadersVisible = False
        Me.dgAssegniEntrata.RowHeadersWidth = 4
        Me.dgAssegniEntrata.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgAssegniEntrata.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgAssegniEntrata.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgAssegniEntrata.RowTemplate.Height = 20
        Me.dgAssegniEntrata.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAssegniEntrata.Size = New System.Drawing.Size(450, 178)
        Me.dgAssegniEntrata.TabIndex = 67
        '
        'ncol_DescrizioneDoc
        '
        Me.ncol_DescrizioneDoc.DataPropertyName = "DescrizioneDoc"
        Me.ncol_DescrizioneDoc.HeaderText = "Descrizione Doc."
        Me.ncol_DescrizioneDoc.Name = "ncol_DescrizioneDoc"
        Me.ncol_DescrizioneDoc.ReadOnly = True
        Me.ncol_DescrizioneDoc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_DescrizioneDoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_DescrizioneDoc.Visible = False
        Me.ncol_DescrizioneDoc.Width = 350
        '
        'ncol_Acconto
        '
        Me.ncol_Acconto.DataPropertyName = "Acconto"
        Me.ncol_Acconto.HeaderText = "Acconto"
        Me.ncol_Acconto.Name = "ncol_Acconto"
        Me.ncol_Acconto.ReadOnly = True
        Me.ncol_Acconto.Visible = False
        Me.ncol_Acconto.Width = 60
        '
        'ncol_Saldato
        '
        Me.ncol_Saldato.DataPropertyName = "Saldato"
        Me.ncol_Saldato.HeaderText = "Saldato"
        Me.ncol_Saldato.Name = "ncol_Saldato"
        Me.ncol_Saldato.ReadOnly = True
        Me.ncol_Saldato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_Saldato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_Saldato.Visible = False
        Me.ncol_Saldato.Width = 60
        '
        'ncol_Entrata
        '
        Me.ncol_Entrata.DataPropertyName = "Entrata"
        Me.ncol_Entrata.HeaderText = "Entrata"
        Me.ncol_Entrata.Name = "ncol_Entrata"
        Me.ncol_Entrata.ReadOnly = True
        Me.ncol_Entrata.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_Entrata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_Entrata.Visible = False
        Me.ncol_Entrata.Width = 60
        '
        'ncol_Uscita
        '
        Me.ncol_Uscita.DataPropertyName = "Uscita"
        Me.ncol_Uscita.HeaderText = "Uscita"
        Me.ncol_Uscita.Name = "ncol_Uscita"
        Me.ncol_Uscita.ReadOnly = True
        Me.ncol_Uscita.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ncol_Uscita.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ncol_Uscita.Visible = False
        Me.ncol_Uscita.Width = 60
        '
        'ColAssegnoIncassato
        '
        Me.ColAssegnoIncassato.DataPropertyName = "AssegnoIncassato"
        Me.ColAssegnoIncassato.HeaderText = "Assegno Incassato(*)"
        Me.ColAssegnoIncassato.Name = "ColAssegnoIncassato"
        Me.ColAssegnoIncassato.ReadOnly = True
        Me.ColAssegnoIncassato.Width = 70
        '
        'TreeViewFatture
        '
        Me.TreeViewFatture.BackColor = System.Drawing.Color.White
        Me.TreeViewFatture.ItemHeight = 20
        Me.TreeViewFatture.Location = New System.Drawing.Point(4, 7)
        Me.TreeViewFatture.Name = "TreeViewFatture"
        Me.TreeViewFatture.Size = New System.Drawing.Size(719, 345)
        Me.TreeViewFatture.TabIndex = 2
        '
        'visAssegniScaduti
        '
        Me.visAssegniScaduti.AutoSize = True
        Me.visAssegniScaduti.ForeColor = System.Drawing.Color.White
        Me.visAssegniScaduti.Location = New System.Drawing.Point(324, 8)
        Me.visAssegniScaduti.Name = "visAssegniScaduti"
        Me.visAssegniScaduti.Size = New System.Drawing.Size(287, 17)
        Me.visAssegniScaduti.TabIndex = 74
        Me.visAssegniScaduti.Text = "Visualizza assegni non versati con data precedente"
        Me.visAssegniScaduti.UseVisualStyleBackColor = True
        '
        'visScadenzeScadute
        '
        Me.visScadenzeScadute.AutoSize = True
        Me.visScadenzeScadute.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.visScadenzeScadute.ForeColor = System.Drawing.Color.White
        Me.visScadenzeScadute.Location = New System.Drawing.Point(6, 32)
        Me.visScadenzeScadute.Name = "visScadenzeScadute"
        Me.visScadenzeScadute.Size = New System.Drawing.Size(312, 19)
        Me.visScadenzeScadute.TabIndex = 75
        Me.visScadenzeScadute.Text = "Visualizza scandenze non saldate con data precedente."
        Me.visScadenzeScadute.UseVisualStyleBackColor = True
        '
        'dgScadenzeEntrata
        '
        Me.dgScadenzeEntrata.AllowUserToAddRows = False
        Me.dgScadenzeEntrata.AllowUserToDeleteRows = False
        Me.dgScadenzeEntrata.AllowUserToResizeColumns = False
        Me.dgScadenzeEntrata.AllowUserToResizeRows = False
        Me.dgScadenzeEntrata.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgScadenzeEntrata.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgScadenzeEntrata.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgScadenzeEntrata.ColumnHeadersVisible = False
        Me.dgScadenzeEntrata.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_immagineE, Me.IDDocumentoE, Me.DescrizioneE, Me.DataScadenzaE, Me.IDAnagraficaE, Me.NGiorniScadE, Me.TipoScadenzaE, Me.TipoContattoE, Me.IDTipoDocE, Me.IDAppuntamentoE})
        Me.dgScadenzeEntrata.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgScadenzeEntrata.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgScadenzeEntrata.EnableHeadersVisualStyles = False
        Me.dgScadenzeEntrata.GridColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.dgScadenzeEntrata.Location = New System.Drawing.Point(7, 38)
        Me.dgScadenzeEntrata.MultiSelect = False
        Me.dgScadenzeEntrata.Name = "dgScadenzeEntrata"
        Me.dgScadenzeEntrata.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgScadenzeEntrata.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgScadenzeEntrata.RowHeadersVisible = False
        Me.dgScadenzeEntrata.RowHeadersWidth = 31
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.dgScadenzeEntrata.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgScadenzeEntrata.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgScadenzeEntrata.RowTemplate.Height = 46
        Me.dgScadenzeEntrata.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgScadenzeEntrata.Size = New System.Drawing.Size(292, 384)
        Me.dgScadenzeEntrata.TabIndex = 0
        '
        'col_immagineE
        '
        Me.col_immagineE.HeaderText = "immagine"
        Me.col_immagineE.MinimumWidth = 60
        Me.col_immagineE.Name = "col_immagineE"
        Me.col_immagineE.ReadOnly = True
        Me.col_immagineE.Visible = False
        Me.col_immagineE.Width = 60
        '
        'opzVisualizzaAlProssimoAvvio
        '
        Me.opzVisualizzaAlProssimoAvvio.AutoSize = True
        Me.opzVisualizzaAlProssimoAvvio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzVisualizzaAlProssimoAvvio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzVisualizzaAlProssimoAvvio.ForeColor = System.Drawing.Color.White
        Me.opzVisualizzaAlProssimoAvvio.Location = New System.Drawing.Point(6, 8)
        Me.opzVisualizzaAlProssimoAvvio.Name = "opzVisualizzaAlProssimoAvvio"
        Me.opzVisualizzaAlProssimoAvvio.Size = New System.Drawing.Size(263, 19)
        Me.opzVisualizzaAlProssimoAvvio.TabIndex = 2
        Me.opzVisualizzaAlProssimoAvvio.Text = "Visualizza elenco scadenze al prossimo avvio."
        Me.opzVisualizzaAlProssimoAvvio.UseVisualStyleBackColor = True
        '
        'TreeViewArticoli
        '
        Me.TreeViewArticoli.BackColor = System.Drawing.SystemColors.Info
        Me.TreeViewArticoli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewArticoli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewArticoli.Location = New System.Drawing.Point(3, 3)
        Me.TreeViewArticoli.Name = "TreeViewArticoli"
        Me.TreeViewArticoli.Size = New System.Drawing.Size(571, 137)
        Me.TreeViewArticoli.TabIndex = 32
        '
        'TabArtLottiSeriali
        '
        Me.TabArtLottiSeriali.Controls.Add(Me.TabPage1)
        Me.TabArtLottiSeriali.Controls.Add(Me.TabPage2)
        Me.TabArtLottiSeriali.Location = New System.Drawing.Point(5, 428)
        Me.TabArtLottiSeriali.Name = "TabArtLottiSeriali"
        Me.TabArtLottiSeriali.SelectedIndex = 0
        Me.TabArtLottiSeriali.Size = New System.Drawing.Size(585, 169)
        Me.TabArtLottiSeriali.TabIndex = 33
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.DgScadenzeArt)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(577, 143)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Articoli con lotto in scadenza"
        '
        'DgScadenzeArt
        '
        Me.DgScadenzeArt.AllowUserToAddRows = False
        Me.DgScadenzeArt.AllowUserToDeleteRows = False
        Me.DgScadenzeArt.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(44, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgScadenzeArt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DgScadenzeArt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgScadenzeArt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idArt_, Me.Articolo_, Me.DataScadenzaArt, Me.NumAllaScadArt})
        Me.DgScadenzeArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DgScadenzeArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgScadenzeArt.EnableHeadersVisualStyles = False
        Me.DgScadenzeArt.GridColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.DgScadenzeArt.Location = New System.Drawing.Point(3, 3)
        Me.DgScadenzeArt.MultiSelect = False
        Me.DgScadenzeArt.Name = "DgScadenzeArt"
        Me.DgScadenzeArt.ReadOnly = True
        Me.DgScadenzeArt.RowHeadersVisible = False
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Blue
        Me.DgScadenzeArt.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DgScadenzeArt.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.DgScadenzeArt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgScadenzeArt.Size = New System.Drawing.Size(571, 137)
        Me.DgScadenzeArt.TabIndex = 31
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TreeViewArticoli)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(577, 143)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dettagli"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPageScadenze)
        Me.TabControl2.Controls.Add(Me.TabPageDettagli)
        Me.TabControl2.Location = New System.Drawing.Point(4, 64)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(935, 626)
        Me.TabControl2.TabIndex = 34
        '
        'TabPageScadenze
        '
        Me.TabPageScadenze.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageScadenze.Controls.Add(Me.dgPlanning)
        Me.TabPageScadenze.Controls.Add(Me.btnAppuntamento)
        Me.TabPageScadenze.Controls.Add(Me.TabArtLottiSeriali)
        Me.TabPageScadenze.Controls.Add(Me.dgPromemoria)
        Me.TabPageScadenze.Controls.Add(Me.btnPromemoria)
        Me.TabPageScadenze.Controls.Add(Me.dgScadenzeUscite)
        Me.TabPageScadenze.Controls.Add(Me.dgScadenzeEntrata)
        Me.TabPageScadenze.Controls.Add(Me.Panel7)
        Me.TabPageScadenze.Controls.Add(Me.Panel6)
        Me.TabPageScadenze.Location = New System.Drawing.Point(4, 22)
        Me.TabPageScadenze.Name = "TabPageScadenze"
        Me.TabPageScadenze.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageScadenze.Size = New System.Drawing.Size(927, 600)
        Me.TabPageScadenze.TabIndex = 0
        Me.TabPageScadenze.Text = "Scadenze / Appuntamenti"
        '
        'dgPlanning
        '
        Me.dgPlanning.AllowUserToAddRows = False
        Me.dgPlanning.AllowUserToDeleteRows = False
        Me.dgPlanning.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlanning.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgPlanning.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPlanning.ColumnHeadersVisible = False
        Me.dgPlanning.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDocumento_PL, Me.Descrizione_PL, Me.DataScadenza_PL, Me.IDAnagrafica_PL, Me.NGiorniScad_PL, Me.TipoScadenza_PL, Me.TipoContatto_PL, Me.IDTipoDoc_PL, Me.IDAppuntamento_PL})
        Me.dgPlanning.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPlanning.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgPlanning.EnableHeadersVisualStyles = False
        Me.dgPlanning.GridColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.dgPlanning.Location = New System.Drawing.Point(601, 309)
        Me.dgPlanning.MultiSelect = False
        Me.dgPlanning.Name = "dgPlanning"
        Me.dgPlanning.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPlanning.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgPlanning.RowHeadersVisible = False
        Me.dgPlanning.RowHeadersWidth = 31
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.dgPlanning.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgPlanning.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPlanning.RowTemplate.Height = 46
        Me.dgPlanning.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPlanning.Size = New System.Drawing.Size(313, 256)
        Me.dgPlanning.TabIndex = 450
        '
        'btnAppuntamento
        '
        Me.btnAppuntamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.btnAppuntamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAppuntamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppuntamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAppuntamento.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAppuntamento.ForeColor = System.Drawing.Color.White
        Me.btnAppuntamento.Location = New System.Drawing.Point(601, 565)
        Me.btnAppuntamento.Name = "btnAppuntamento"
        Me.btnAppuntamento.Size = New System.Drawing.Size(313, 25)
        Me.btnAppuntamento.TabIndex = 454
        Me.btnAppuntamento.Text = "inserisci nuovo appuntamento"
        Me.btnAppuntamento.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Location = New System.Drawing.Point(301, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(292, 32)
        Me.Panel7.TabIndex = 458
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(113, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 25)
        Me.Label10.TabIndex = 456
        Me.Label10.Text = "Uscite"
        '
        'dgScadenzeUscite
        '
        Me.dgScadenzeUscite.AllowUserToAddRows = False
        Me.dgScadenzeUscite.AllowUserToDeleteRows = False
        Me.dgScadenzeUscite.AllowUserToResizeColumns = False
        Me.dgScadenzeUscite.AllowUserToResizeRows = False
        Me.dgScadenzeUscite.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgScadenzeUscite.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgScadenzeUscite.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgScadenzeUscite.ColumnHeadersVisible = False
        Me.dgScadenzeUscite.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_immagineU, Me.IDDocumentoU, Me.DescrizioneU, Me.DataScadenzaU, Me.IDAnagraficaU, Me.NGiorniScadU, Me.TipoScadenzaU, Me.TipoContattoU, Me.IDTipoDocU, Me.IDAppuntamentoU})
        Me.dgScadenzeUscite.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgScadenzeUscite.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgScadenzeUscite.EnableHeadersVisualStyles = False
        Me.dgScadenzeUscite.GridColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.dgScadenzeUscite.Location = New System.Drawing.Point(301, 38)
        Me.dgScadenzeUscite.MultiSelect = False
        Me.dgScadenzeUscite.Name = "dgScadenzeUscite"
        Me.dgScadenzeUscite.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgScadenzeUscite.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgScadenzeUscite.RowHeadersVisible = False
        Me.dgScadenzeUscite.RowHeadersWidth = 31
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.dgScadenzeUscite.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgScadenzeUscite.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgScadenzeUscite.RowTemplate.Height = 46
        Me.dgScadenzeUscite.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgScadenzeUscite.Size = New System.Drawing.Size(292, 384)
        Me.dgScadenzeUscite.TabIndex = 455
        '
        'col_immagineU
        '
        Me.col_immagineU.HeaderText = "immagine"
        Me.col_immagineU.MinimumWidth = 60
        Me.col_immagineU.Name = "col_immagineU"
        Me.col_immagineU.ReadOnly = True
        Me.col_immagineU.Visible = False
        Me.col_immagineU.Width = 60
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Location = New System.Drawing.Point(7, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(292, 32)
        Me.Panel6.TabIndex = 457
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(108, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 25)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Entrate"
        '
        'dgPromemoria
        '
        Me.dgPromemoria.AllowUserToAddRows = False
        Me.dgPromemoria.AllowUserToDeleteRows = False
        Me.dgPromemoria.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPromemoria.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgPromemoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPromemoria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDocumento_PR, Me.Descrizione_PR, Me.DataScadenza_PR, Me.colMostraDopoLaScadenza, Me.IDAnagrafica_PR, Me.NGiorniScad_PR, Me.TipoScadenza_PR, Me.TipoContatto_PR, Me.IDTipoDoc_PR, Me.IDAppuntamento_PR})
        Me.dgPromemoria.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPromemoria.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgPromemoria.EnableHeadersVisualStyles = False
        Me.dgPromemoria.GridColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.dgPromemoria.Location = New System.Drawing.Point(601, 6)
        Me.dgPromemoria.MultiSelect = False
        Me.dgPromemoria.Name = "dgPromemoria"
        Me.dgPromemoria.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgPromemoria.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgPromemoria.RowHeadersVisible = False
        Me.dgPromemoria.RowHeadersWidth = 31
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        Me.dgPromemoria.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgPromemoria.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPromemoria.RowTemplate.Height = 46
        Me.dgPromemoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPromemoria.Size = New System.Drawing.Size(313, 255)
        Me.dgPromemoria.TabIndex = 451
        '
        'colMostraDopoLaScadenza
        '
        Me.colMostraDopoLaScadenza.DataPropertyName = "MostraOltrelaScadenza"
        Me.colMostraDopoLaScadenza.HeaderText = "Mostra oltre la scadenza"
        Me.colMostraDopoLaScadenza.Name = "colMostraDopoLaScadenza"
        Me.colMostraDopoLaScadenza.ReadOnly = True
        Me.colMostraDopoLaScadenza.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colMostraDopoLaScadenza.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'btnPromemoria
        '
        Me.btnPromemoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnPromemoria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPromemoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPromemoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPromemoria.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPromemoria.ForeColor = System.Drawing.Color.White
        Me.btnPromemoria.Location = New System.Drawing.Point(601, 260)
        Me.btnPromemoria.Name = "btnPromemoria"
        Me.btnPromemoria.Size = New System.Drawing.Size(313, 25)
        Me.btnPromemoria.TabIndex = 453
        Me.btnPromemoria.Text = "inserisci nuovo promemoria"
        Me.btnPromemoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPromemoria.UseVisualStyleBackColor = False
        '
        'TabPageDettagli
        '
        Me.TabPageDettagli.Controls.Add(Me.Panel1)
        Me.TabPageDettagli.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDettagli.Name = "TabPageDettagli"
        Me.TabPageDettagli.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDettagli.Size = New System.Drawing.Size(927, 600)
        Me.TabPageDettagli.TabIndex = 1
        Me.TabPageDettagli.Text = "Dettagli scadenze"
        Me.TabPageDettagli.UseVisualStyleBackColor = True
        '
        'strDataCorrente
        '
        Me.strDataCorrente.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.strDataCorrente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.strDataCorrente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.strDataCorrente.Location = New System.Drawing.Point(720, 26)
        Me.strDataCorrente.Name = "strDataCorrente"
        Me.strDataCorrente.Size = New System.Drawing.Size(206, 25)
        Me.strDataCorrente.TabIndex = 449
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.visAssegniScaduti)
        Me.Panel10.Controls.Add(Me.visScadenzeScadute)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Controls.Add(Me.ckboxLottiScaduti)
        Me.Panel10.Controls.Add(Me.strDataCorrente)
        Me.Panel10.Controls.Add(Me.opzVisualizzaAlProssimoAvvio)
        Me.Panel10.Location = New System.Drawing.Point(5, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(933, 59)
        Me.Panel10.TabIndex = 451
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(720, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 451
        Me.Label8.Text = "Filtra periodo"
        '
        'ckboxLottiScaduti
        '
        Me.ckboxLottiScaduti.AutoSize = True
        Me.ckboxLottiScaduti.ForeColor = System.Drawing.Color.White
        Me.ckboxLottiScaduti.Location = New System.Drawing.Point(324, 32)
        Me.ckboxLottiScaduti.Name = "ckboxLottiScaduti"
        Me.ckboxLottiScaduti.Size = New System.Drawing.Size(219, 17)
        Me.ckboxLottiScaduti.TabIndex = 450
        Me.ckboxLottiScaduti.Text = "Visualizza i lotti scaduti con giacenza."
        Me.ckboxLottiScaduti.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DataFattura"
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Documento"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle24.Format = "d"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IDModPagamento"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn5.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 95
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TipoDocumento"
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tipo Doc."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NumeroDocumento"
        DataGridViewCellStyle27.Format = "d"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn7.HeaderText = "Num.Doc."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TipoPagamento"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn9.HeaderText = "IDAppuntamento"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 95
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "AccreditoIn"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 90
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "DescrizionePagamento"
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn11.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn12.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle32.Format = "d"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = "0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn14.HeaderText = "Importo Doc."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle34.Format = "d"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle35.Format = "d"
        DataGridViewCellStyle35.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn16.HeaderText = "TipoContatto"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 90
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn18.HeaderText = "IDAppuntamento"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 95
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn20.HeaderText = "Descrizione "
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle38.Format = "d"
        DataGridViewCellStyle38.NullValue = Nothing
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 90
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn23.HeaderText = "N. Giorni alla Scadenza"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 95
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn24.HeaderText = "Tipo Scadenza"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle41.Format = "d"
        DataGridViewCellStyle41.NullValue = Nothing
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn25.HeaderText = "TipoContatto"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 90
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn27.HeaderText = "IDAppuntamento"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 95
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "IDDocumento"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn29.HeaderText = "Descrizione "
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle44.Format = "d"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 90
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn32.HeaderText = "N. Giorni alla Scadenza"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 95
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn33.HeaderText = "Tipo Scadenza"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle47.Format = "d"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn34.HeaderText = "TipoContatto"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 90
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "MostraOltrelaScadenza"
        Me.DataGridViewTextBoxColumn35.HeaderText = "IDTipoDoc"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn36.HeaderText = "IDAppuntamento"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 95
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn37.HeaderText = "IdArticolo"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 95
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn38.HeaderText = "Articolo"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "N. Giorni alla Scadenza"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "RagSociale_Nominativo"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Fornitore"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "DataFattura"
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn42.HeaderText = "Data Documento"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "IDPagamento"
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn43.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn44.HeaderText = "IdCliente"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn44.Width = 50
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "IDModPagamento"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn45.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn45.Visible = False
        Me.DataGridViewTextBoxColumn45.Width = 95
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "TipoDocumento"
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn46.HeaderText = "Tipo Doc."
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "NumeroDocumento"
        DataGridViewCellStyle54.Format = "d"
        DataGridViewCellStyle54.NullValue = Nothing
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn47.HeaderText = "Num.Doc."
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "TipoPagamento"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn48.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn48.Visible = False
        Me.DataGridViewTextBoxColumn48.Width = 80
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.Format = "N2"
        DataGridViewCellStyle56.NullValue = "0"
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn49.HeaderText = "Totale Assegno"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        Me.DataGridViewTextBoxColumn49.Width = 120
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.Format = "N2"
        DataGridViewCellStyle57.NullValue = "0"
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn50.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        Me.DataGridViewTextBoxColumn50.Width = 90
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "DescrizionePagamento"
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn51.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle59.Format = "N2"
        DataGridViewCellStyle59.NullValue = "0"
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn52.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle60.Format = "d"
        DataGridViewCellStyle60.NullValue = Nothing
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn53.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn53.Visible = False
        Me.DataGridViewTextBoxColumn53.Width = 80
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle61.Format = "N2"
        DataGridViewCellStyle61.NullValue = "0"
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn54.HeaderText = "Importo Doc."
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn54.Visible = False
        Me.DataGridViewTextBoxColumn54.Width = 80
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle62.Format = "d"
        DataGridViewCellStyle62.NullValue = Nothing
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn55.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "DataVersamentoAssegno"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn56.HeaderText = "Data Versamento Assegno"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn56.Visible = False
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "RagSociale_Nominativo"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn57.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "DataFattura"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Data Documento"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "IDPagamento"
        Me.DataGridViewTextBoxColumn59.HeaderText = "IDPagamento"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn59.Visible = False
        Me.DataGridViewTextBoxColumn59.Width = 50
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "IDAnagrafica"
        Me.DataGridViewTextBoxColumn60.HeaderText = "IdCliente"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn60.Visible = False
        Me.DataGridViewTextBoxColumn60.Width = 50
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "IDModPagamento"
        Me.DataGridViewTextBoxColumn61.HeaderText = "IDModPagamento"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Visible = False
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "TipoDocumento"
        Me.DataGridViewTextBoxColumn62.HeaderText = "Tipo Doc."
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Visible = False
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "NumeroDocumento"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Num.Doc."
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Visible = False
        Me.DataGridViewTextBoxColumn63.Width = 80
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "TipoPagamento"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle65
        Me.DataGridViewTextBoxColumn64.HeaderText = "Tipo Pagamento"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Visible = False
        Me.DataGridViewTextBoxColumn64.Width = 80
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle66.Format = "N2"
        DataGridViewCellStyle66.NullValue = "0"
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn65.HeaderText = "Totale Assegno"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Visible = False
        Me.DataGridViewTextBoxColumn65.Width = 120
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "AccreditoIn"
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle67.Format = "N2"
        DataGridViewCellStyle67.NullValue = "0"
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn66.HeaderText = "Accredito In"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Visible = False
        Me.DataGridViewTextBoxColumn66.Width = 90
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "DescrizionePagamento"
        Me.DataGridViewTextBoxColumn67.HeaderText = "Descrizione Pagamento"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Visible = False
        Me.DataGridViewTextBoxColumn67.Width = 90
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle68.Format = "N2"
        DataGridViewCellStyle68.NullValue = "0"
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn68.HeaderText = "Importo Saldato"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Visible = False
        Me.DataGridViewTextBoxColumn68.Width = 80
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle69.Format = "d"
        DataGridViewCellStyle69.NullValue = Nothing
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn69.HeaderText = "Data Pagamento"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Visible = False
        Me.DataGridViewTextBoxColumn69.Width = 80
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle70.Format = "N2"
        DataGridViewCellStyle70.NullValue = "0"
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn70.HeaderText = "Importo Doc."
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Visible = False
        Me.DataGridViewTextBoxColumn70.Width = 80
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle71.Format = "d"
        DataGridViewCellStyle71.NullValue = Nothing
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn71.HeaderText = "Data Scadenza"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        Me.DataGridViewTextBoxColumn71.Width = 80
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "DataVersamentoAssegno"
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn72.HeaderText = "Data Versamento Assegno"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn72.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn72.Visible = False
        Me.DataGridViewTextBoxColumn72.Width = 80
        '
        'IDDocumento_PL
        '
        Me.IDDocumento_PL.HeaderText = "IDDocumento"
        Me.IDDocumento_PL.Name = "IDDocumento_PL"
        Me.IDDocumento_PL.ReadOnly = True
        Me.IDDocumento_PL.Visible = False
        '
        'Descrizione_PL
        '
        Me.Descrizione_PL.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle73.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descrizione_PL.DefaultCellStyle = DataGridViewCellStyle73
        Me.Descrizione_PL.HeaderText = "Descrizione "
        Me.Descrizione_PL.Name = "Descrizione_PL"
        Me.Descrizione_PL.ReadOnly = True
        '
        'DataScadenza_PL
        '
        DataGridViewCellStyle74.Format = "d"
        DataGridViewCellStyle74.NullValue = Nothing
        Me.DataScadenza_PL.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataScadenza_PL.HeaderText = "Data Scadenza"
        Me.DataScadenza_PL.Name = "DataScadenza_PL"
        Me.DataScadenza_PL.ReadOnly = True
        Me.DataScadenza_PL.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataScadenza_PL.Visible = False
        Me.DataScadenza_PL.Width = 90
        '
        'IDAnagrafica_PL
        '
        Me.IDAnagrafica_PL.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica_PL.Name = "IDAnagrafica_PL"
        Me.IDAnagrafica_PL.ReadOnly = True
        Me.IDAnagrafica_PL.Visible = False
        '
        'NGiorniScad_PL
        '
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NGiorniScad_PL.DefaultCellStyle = DataGridViewCellStyle75
        Me.NGiorniScad_PL.HeaderText = "N. Giorni alla Scadenza"
        Me.NGiorniScad_PL.Name = "NGiorniScad_PL"
        Me.NGiorniScad_PL.ReadOnly = True
        Me.NGiorniScad_PL.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NGiorniScad_PL.Visible = False
        Me.NGiorniScad_PL.Width = 95
        '
        'TipoScadenza_PL
        '
        Me.TipoScadenza_PL.HeaderText = "Tipo Scadenza"
        Me.TipoScadenza_PL.Name = "TipoScadenza_PL"
        Me.TipoScadenza_PL.ReadOnly = True
        Me.TipoScadenza_PL.Visible = False
        '
        'TipoContatto_PL
        '
        Me.TipoContatto_PL.HeaderText = "TipoContatto"
        Me.TipoContatto_PL.Name = "TipoContatto_PL"
        Me.TipoContatto_PL.ReadOnly = True
        Me.TipoContatto_PL.Visible = False
        '
        'IDTipoDoc_PL
        '
        Me.IDTipoDoc_PL.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc_PL.Name = "IDTipoDoc_PL"
        Me.IDTipoDoc_PL.ReadOnly = True
        Me.IDTipoDoc_PL.Visible = False
        '
        'IDAppuntamento_PL
        '
        Me.IDAppuntamento_PL.HeaderText = "IDAppuntamento"
        Me.IDAppuntamento_PL.Name = "IDAppuntamento_PL"
        Me.IDAppuntamento_PL.ReadOnly = True
        Me.IDAppuntamento_PL.Visible = False
        '
        'idArt_
        '
        Me.idArt_.HeaderText = "IdArticolo"
        Me.idArt_.Name = "idArt_"
        Me.idArt_.ReadOnly = True
        Me.idArt_.Visible = False
        '
        'Articolo_
        '
        Me.Articolo_.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Articolo_.HeaderText = "Articolo"
        Me.Articolo_.Name = "Articolo_"
        Me.Articolo_.ReadOnly = True
        '
        'DataScadenzaArt
        '
        Me.DataScadenzaArt.HeaderText = "Data Scadenza"
        Me.DataScadenzaArt.Name = "DataScadenzaArt"
        Me.DataScadenzaArt.ReadOnly = True
        '
        'NumAllaScadArt
        '
        Me.NumAllaScadArt.HeaderText = "N. Giorni alla Scadenza"
        Me.NumAllaScadArt.Name = "NumAllaScadArt"
        Me.NumAllaScadArt.ReadOnly = True
        '
        'IDDocumento_PR
        '
        Me.IDDocumento_PR.HeaderText = "IDDocumento"
        Me.IDDocumento_PR.Name = "IDDocumento_PR"
        Me.IDDocumento_PR.ReadOnly = True
        Me.IDDocumento_PR.Visible = False
        '
        'Descrizione_PR
        '
        Me.Descrizione_PR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle76.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Descrizione_PR.DefaultCellStyle = DataGridViewCellStyle76
        Me.Descrizione_PR.HeaderText = "Descrizione "
        Me.Descrizione_PR.Name = "Descrizione_PR"
        Me.Descrizione_PR.ReadOnly = True
        '
        'DataScadenza_PR
        '
        DataGridViewCellStyle77.Format = "d"
        DataGridViewCellStyle77.NullValue = Nothing
        Me.DataScadenza_PR.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataScadenza_PR.HeaderText = "Data Scadenza"
        Me.DataScadenza_PR.Name = "DataScadenza_PR"
        Me.DataScadenza_PR.ReadOnly = True
        Me.DataScadenza_PR.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataScadenza_PR.Visible = False
        Me.DataScadenza_PR.Width = 90
        '
        'IDAnagrafica_PR
        '
        Me.IDAnagrafica_PR.HeaderText = "IDAnagrafica"
        Me.IDAnagrafica_PR.Name = "IDAnagrafica_PR"
        Me.IDAnagrafica_PR.ReadOnly = True
        Me.IDAnagrafica_PR.Visible = False
        '
        'NGiorniScad_PR
        '
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NGiorniScad_PR.DefaultCellStyle = DataGridViewCellStyle78
        Me.NGiorniScad_PR.HeaderText = "N. Giorni alla Scadenza"
        Me.NGiorniScad_PR.Name = "NGiorniScad_PR"
        Me.NGiorniScad_PR.ReadOnly = True
        Me.NGiorniScad_PR.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NGiorniScad_PR.Visible = False
        Me.NGiorniScad_PR.Width = 95
        '
        'TipoScadenza_PR
        '
        Me.TipoScadenza_PR.HeaderText = "Tipo Scadenza"
        Me.TipoScadenza_PR.Name = "TipoScadenza_PR"
        Me.TipoScadenza_PR.ReadOnly = True
        Me.TipoScadenza_PR.Visible = False
        '
        'TipoContatto_PR
        '
        Me.TipoContatto_PR.HeaderText = "TipoContatto"
        Me.TipoContatto_PR.Name = "TipoContatto_PR"
        Me.TipoContatto_PR.ReadOnly = True
        Me.TipoContatto_PR.Visible = False
        '
        'IDTipoDoc_PR
        '
        Me.IDTipoDoc_PR.HeaderText = "IDTipoDoc"
        Me.IDTipoDoc_PR.Name = "IDTipoDoc_PR"
        Me.IDTipoDoc_PR.ReadOnly = True
        Me.IDTipoDoc_PR.Visible = False
        '
        'IDAppuntamento_PR
        '
        Me.IDAppuntamento_PR.HeaderText = "IDAppuntamento"
        Me.IDAppuntamento_PR.Name = "IDAppuntamento_PR"
        Me.IDAppuntamento_PR.ReadOnly = True
        Me.IDAppuntamento_PR.Visible = False
        '
        'IDDocumentoU
        '
        Me.IDDocumentoU.HeaderText = "IDDocumento"
        Me.IDDocumentoU.Name = "IDDocumentoU"
        Me.IDDocumentoU.ReadOnly = True
        Me.IDDocumentoU.Visible = False
        '
        'DescrizioneU
        '
        Me.DescrizioneU.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescrizioneU.DefaultCellStyle = DataGridViewCellStyle79
        Me.DescrizioneU.HeaderText = "Descrizione "
        Me.DescrizioneU.Name = "DescrizioneU"
        Me.DescrizioneU.ReadOnly = True
        '
        'DataScadenzaU
        '
        DataGridViewCellStyle80.Format = "d"
        DataGridViewCellStyle80.NullValue = Nothing
        Me.DataScadenzaU.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataScadenzaU.HeaderText = "Data Scadenza"
        Me.DataScadenzaU.Name = "DataScadenzaU"
        Me.DataScadenzaU.ReadOnly = True
        Me.DataScadenzaU.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataScadenzaU.Visible = False
        Me.DataScadenzaU.Width = 90
        '
        'IDAnagraficaU
        '
        Me.IDAnagraficaU.HeaderText = "IDAnagrafica"
        Me.IDAnagraficaU.Name = "IDAnagraficaU"
        Me.IDAnagraficaU.ReadOnly = True
        Me.IDAnagraficaU.Visible = False
        '
        'NGiorniScadU
        '
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NGiorniScadU.DefaultCellStyle = DataGridViewCellStyle81
        Me.NGiorniScadU.HeaderText = "N. Giorni alla Scadenza"
        Me.NGiorniScadU.Name = "NGiorniScadU"
        Me.NGiorniScadU.ReadOnly = True
        Me.NGiorniScadU.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NGiorniScadU.Visible = False
        Me.NGiorniScadU.Width = 95
        '
        'TipoScadenzaU
        '
        Me.TipoScadenzaU.HeaderText = "Tipo Scadenza"
        Me.TipoScadenzaU.Name = "TipoScadenzaU"
        Me.TipoScadenzaU.ReadOnly = True
        Me.TipoScadenzaU.Visible = False
        '
        'TipoContattoU
        '
        Me.TipoContattoU.HeaderText = "TipoContatto"
        Me.TipoContattoU.Name = "TipoContattoU"
        Me.TipoContattoU.ReadOnly = True
        Me.TipoContattoU.Visible = False
        '
        'IDTipoDocU
        '
        Me.IDTipoDocU.HeaderText = "IDTipoDoc"
        Me.IDTipoDocU.Name = "IDTipoDocU"
        Me.IDTipoDocU.ReadOnly = True
        Me.IDTipoDocU.Visible = False
        '
        'IDAppuntamentoU
        '
        Me.IDAppuntamentoU.HeaderText = "IDAppuntamento"
        Me.IDAppuntamentoU.Name = "IDAppuntamentoU"
        Me.IDAppuntamentoU.ReadOnly = True
        Me.IDAppuntamentoU.Visible = False
        '
        'IDDocumentoE
        '
        Me.IDDocumentoE.HeaderText = "IDDocumento"
        Me.IDDocumentoE.Name = "IDDocumentoE"
        Me.IDDocumentoE.ReadOnly = True
        Me.IDDocumentoE.Visible = False
        '
        'DescrizioneE
        '
        Me.DescrizioneE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescrizioneE.DefaultCellStyle = DataGridViewCellStyle82
        Me.DescrizioneE.HeaderText = "Descrizione "
        Me.DescrizioneE.Name = "DescrizioneE"
        Me.DescrizioneE.ReadOnly = True
        '
        'DataScadenzaE
        '
        DataGridViewCellStyle83.Format = "d"
        DataGridViewCellStyle83.NullValue = Nothing
        Me.DataScadenzaE.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataScadenzaE.HeaderText = "Data Scadenza"
        Me.DataScadenzaE.Name = "DataScadenzaE"
        Me.DataScadenzaE.ReadOnly = True
        Me.DataScadenzaE.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataScadenzaE.Visible = False
        Me.DataScadenzaE.Width = 90
        '
        'IDAnagraficaE
        '
        Me.IDAnagraficaE.HeaderText = "IDAnagrafica"
        Me.IDAnagraficaE.Name = "IDAnagraficaE"
        Me.IDAnagraficaE.ReadOnly = True
        Me.IDAnagraficaE.Visible = False
        '
        'NGiorniScadE
        '
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NGiorniScadE.DefaultCellStyle = DataGridViewCellStyle84
        Me.NGiorniScadE.HeaderText = "N. Giorni alla Scadenza"
        Me.NGiorniScadE.Name = "NGiorniScadE"
        Me.NGiorniScadE.ReadOnly = True
        Me.NGiorniScadE.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NGiorniScadE.Visible = False
        Me.NGiorniScadE.Width = 95
        '
        'TipoScadenzaE
        '
        Me.TipoScadenzaE.HeaderText = "Tipo Scadenza"
        Me.TipoScadenzaE.Name = "TipoScadenzaE"
        Me.TipoScadenzaE.ReadOnly = True
        Me.TipoScadenzaE.Visible = False
        '
        'TipoContattoE
        '
        Me.TipoContattoE.HeaderText = "TipoContatto"
        Me.TipoContattoE.Name = "TipoContattoE"
        Me.TipoContattoE.ReadOnly = True
        Me.TipoContattoE.Visible = False
        '
        'IDTipoDocE
        '
        Me.IDTipoDocE.HeaderText = "IDTipoDoc"
        Me.IDTipoDocE.Name = "IDTipoDocE"
        Me.IDTipoDocE.ReadOnly = True
        Me.IDTipoDocE.Visible = False
        '
        'IDAppuntamentoE
        '
        Me.IDAppuntamentoE.HeaderText = "IDAppuntamento"
        Me.IDAppuntamentoE.Name = "IDAppuntamentoE"
        Me.IDAppuntamentoE.ReadOnly = True
        Me.IDAppuntamentoE.Visible = False
        '
        'ncol_Fornitore
        '
        Me.ncol_Fornitore.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ncol_Fornitore.DataPropertyName = "RagSociale_Nominativo"
        Me.ncol_Fornitore.HeaderText = "Fornitore"
        Me.ncol_Fornitore.Name = "ncol_Fornitore"
        Me.ncol_Fornitore.ReadOnly = True
        '
        'ncol_IDPagamentoU
        '
        Me.ncol_IDPagamentoU.DataPropertyName = "IDPagamento"
        Me.ncol_IDPagamentoU.HeaderText = "IDPagamento"
        Me.ncol_IDPagamentoU.Name = "ncol_IDPagamentoU"
        Me.ncol_IDPagamentoU.ReadOnly = True
        Me.ncol_IDPagamentoU.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ncol_IDPagamentoU.Visible = False
        Me.ncol_IDPagamentoU.Width = 50
        '
        'ncol_IDClienteU
        '
        Me.ncol_IDClienteU.DataPropertyName = "IDAnagrafica"
        Me.ncol_IDClienteU.HeaderText = "IdCliente"
        Me.ncol_IDClienteU.Name = "ncol_IDClienteU"
        Me.ncol_IDClienteU.ReadOnly = True
        Me.ncol_IDClienteU.Visible = False
        '
        'ncol_ImportoRataFornitore
        '
        Me.ncol_ImportoRataFornitore.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle85.Format = "N2"
        DataGridViewCellStyle85.NullValue = "0"
        Me.ncol_ImportoRataFornitore.DefaultCellStyle = DataGridViewCellStyle85
        Me.ncol_ImportoRataFornitore.HeaderText = "Totale Assegno"
        Me.ncol_ImportoRataFornitore.Name = "ncol_ImportoRataFornitore"
        Me.ncol_ImportoRataFornitore.ReadOnly = True
        Me.ncol_ImportoRataFornitore.Width = 120
        '
        'ColDataVersamentoAssegnoU
        '
        Me.ColDataVersamentoAssegnoU.DataPropertyName = "DataVersamentoAssegno"
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColDataVersamentoAssegnoU.DefaultCellStyle = DataGridViewCellStyle86
        Me.ColDataVersamentoAssegnoU.HeaderText = "Data Versamento Assegno"
        Me.ColDataVersamentoAssegnoU.Name = "ColDataVersamentoAssegnoU"
        Me.ColDataVersamentoAssegnoU.ReadOnly = True
        Me.ColDataVersamentoAssegnoU.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDataVersamentoAssegnoU.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Cliente
        '
        Me.col_Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Cliente.DataPropertyName = "RagSociale_Nominativo"
        Me.col_Cliente.HeaderText = "Cliente"
        Me.col_Cliente.Name = "col_Cliente"
        Me.col_Cliente.ReadOnly = True
        '
        'ncol_DataFattura
        '
        Me.ncol_DataFattura.DataPropertyName = "DataFattura"
        Me.ncol_DataFattura.HeaderText = "Data Documento"
        Me.ncol_DataFattura.Name = "ncol_DataFattura"
        Me.ncol_DataFattura.ReadOnly = True
        Me.ncol_DataFattura.Visible = False
        Me.ncol_DataFattura.Width = 80
        '
        'ncol_IDPagamento
        '
        Me.ncol_IDPagamento.DataPropertyName = "IDPagamento"
        Me.ncol_IDPagamento.HeaderText = "IDPagamento"
        Me.ncol_IDPagamento.Name = "ncol_IDPagamento"
        Me.ncol_IDPagamento.ReadOnly = True
        Me.ncol_IDPagamento.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ncol_IDPagamento.Visible = False
        Me.ncol_IDPagamento.Width = 50
        '
        'ncol_IDCliente
        '
        Me.ncol_IDCliente.DataPropertyName = "IDAnagrafica"
        Me.ncol_IDCliente.HeaderText = "IdCliente"
        Me.ncol_IDCliente.Name = "ncol_IDCliente"
        Me.ncol_IDCliente.ReadOnly = True
        Me.ncol_IDCliente.Visible = False
        '
        'ncol_IDModPagamento
        '
        Me.ncol_IDModPagamento.DataPropertyName = "IDModPagamento"
        Me.ncol_IDModPagamento.HeaderText = "IDModPagamento"
        Me.ncol_IDModPagamento.Name = "ncol_IDModPagamento"
        Me.ncol_IDModPagamento.ReadOnly = True
        Me.ncol_IDModPagamento.Visible = False
        '
        'ncol_TipoDocumento
        '
        Me.ncol_TipoDocumento.DataPropertyName = "TipoDocumento"
        Me.ncol_TipoDocumento.HeaderText = "Tipo Doc."
        Me.ncol_TipoDocumento.Name = "ncol_TipoDocumento"
        Me.ncol_TipoDocumento.ReadOnly = True
        Me.ncol_TipoDocumento.Visible = False
        '
        'ncol_NumeroDocumento
        '
        Me.ncol_NumeroDocumento.DataPropertyName = "NumeroDocumento"
        Me.ncol_NumeroDocumento.HeaderText = "Num.Doc."
        Me.ncol_NumeroDocumento.Name = "ncol_NumeroDocumento"
        Me.ncol_NumeroDocumento.ReadOnly = True
        Me.ncol_NumeroDocumento.Visible = False
        Me.ncol_NumeroDocumento.Width = 80
        '
        'ncol_TipoPagamento
        '
        Me.ncol_TipoPagamento.DataPropertyName = "TipoPagamento"
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ncol_TipoPagamento.DefaultCellStyle = DataGridViewCellStyle87
        Me.ncol_TipoPagamento.HeaderText = "Tipo Pagamento"
        Me.ncol_TipoPagamento.Name = "ncol_TipoPagamento"
        Me.ncol_TipoPagamento.ReadOnly = True
        Me.ncol_TipoPagamento.Visible = False
        '
        'ncol_ImportoRata
        '
        Me.ncol_ImportoRata.DataPropertyName = "ImportoRata"
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle88.Format = "N2"
        DataGridViewCellStyle88.NullValue = "0"
        Me.ncol_ImportoRata.DefaultCellStyle = DataGridViewCellStyle88
        Me.ncol_ImportoRata.HeaderText = "Totale Assegno"
        Me.ncol_ImportoRata.Name = "ncol_ImportoRata"
        Me.ncol_ImportoRata.ReadOnly = True
        Me.ncol_ImportoRata.Width = 120
        '
        'ncol_AccreditoIn
        '
        Me.ncol_AccreditoIn.DataPropertyName = "AccreditoIn"
        Me.ncol_AccreditoIn.HeaderText = "Accredito In"
        Me.ncol_AccreditoIn.Name = "ncol_AccreditoIn"
        Me.ncol_AccreditoIn.ReadOnly = True
        Me.ncol_AccreditoIn.Visible = False
        Me.ncol_AccreditoIn.Width = 90
        '
        'ncol_DescrizionePagamento
        '
        Me.ncol_DescrizionePagamento.DataPropertyName = "DescrizionePagamento"
        Me.ncol_DescrizionePagamento.HeaderText = "Descrizione Pagamento"
        Me.ncol_DescrizionePagamento.Name = "ncol_DescrizionePagamento"
        Me.ncol_DescrizionePagamento.ReadOnly = True
        Me.ncol_DescrizionePagamento.Visible = False
        '
        'ncol_ImportoSaldato
        '
        Me.ncol_ImportoSaldato.DataPropertyName = "ImportoSaldato"
        DataGridViewCellStyle89.Format = "N2"
        DataGridViewCellStyle89.NullValue = "0"
        Me.ncol_ImportoSaldato.DefaultCellStyle = DataGridViewCellStyle89
        Me.ncol_ImportoSaldato.HeaderText = "Importo Saldato"
        Me.ncol_ImportoSaldato.Name = "ncol_ImportoSaldato"
        Me.ncol_ImportoSaldato.ReadOnly = True
        Me.ncol_ImportoSaldato.Visible = False
        Me.ncol_ImportoSaldato.Width = 80
        '
        'ncol_DataPagamento
        '
        Me.ncol_DataPagamento.DataPropertyName = "DataPagamento"
        DataGridViewCellStyle90.Format = "d"
        DataGridViewCellStyle90.NullValue = Nothing
        Me.ncol_DataPagamento.DefaultCellStyle = DataGridViewCellStyle90
        Me.ncol_DataPagamento.HeaderText = "Data Pagamento"
        Me.ncol_DataPagamento.Name = "ncol_DataPagamento"
        Me.ncol_DataPagamento.ReadOnly = True
        Me.ncol_DataPagamento.Visible = False
        Me.ncol_DataPagamento.Width = 80
        '
        'ncol_ImportoDocumento
        '
        Me.ncol_ImportoDocumento.DataPropertyName = "ImportoDocumento"
        DataGridViewCellStyle91.Format = "N2"
        DataGridViewCellStyle91.NullValue = "0"
        Me.ncol_ImportoDocumento.DefaultCellStyle = DataGridViewCellStyle91
        Me.ncol_ImportoDocumento.HeaderText = "Importo Doc."
        Me.ncol_ImportoDocumento.Name = "ncol_ImportoDocumento"
        Me.ncol_ImportoDocumento.ReadOnly = True
        Me.ncol_ImportoDocumento.Visible = False
        Me.ncol_ImportoDocumento.Width = 80
        '
        'ncol_DataScadenzaRata
        '
        Me.ncol_DataScadenzaRata.DataPropertyName = "DataScadenzaRata"
        DataGridViewCellStyle92.Format = "d"
        DataGridViewCellStyle92.NullValue = Nothing
        Me.ncol_DataScadenzaRata.DefaultCellStyle = DataGridViewCellStyle92
        Me.ncol_DataScadenzaRata.HeaderText = "Data Scadenza"
        Me.ncol_DataScadenzaRata.Name = "ncol_DataScadenzaRata"
        Me.ncol_DataScadenzaRata.ReadOnly = True
        Me.ncol_DataScadenzaRata.Visible = False
        Me.ncol_DataScadenzaRata.Width = 80
        '
        'ColDataVersamentoAssegno
        '
        Me.ColDataVersamentoAssegno.DataPropertyName = "DataVersamentoAssegno"
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColDataVersamentoAssegno.DefaultCellStyle = DataGridViewCellStyle93
        Me.ColDataVersamentoAssegno.HeaderText = "Data Versamento Assegno"
        Me.ColDataVersamentoAssegno.Name = "ColDataVersamentoAssegno"
        Me.ColDataVersamentoAssegno.ReadOnly = True
        Me.ColDataVersamentoAssegno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDataVersamentoAssegno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "DataVersamentoAssegno"
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle94
        Me.DataGridViewTextBoxColumn73.HeaderText = "Data Versamento Assegno"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn73.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Form_Scadenzario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(942, 691)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.TabControl2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(10, 100)
        Me.MaximizeBox = False
        Me.Name = "Form_Scadenzario"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ELENCO SCADENZE"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgAssegniUscita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgAssegniEntrata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgScadenzeEntrata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabArtLottiSeriali.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DgScadenzeArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPageScadenze.ResumeLayout(False)
        CType(Me.dgPlanning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.dgScadenzeUscite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.dgPromemoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDettagli.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
