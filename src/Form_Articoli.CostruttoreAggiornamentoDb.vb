Imports System.IO
Imports System.Net.Mime.MediaTypeNames
Imports System.Runtime.Remoting.Channels
Imports ClosedXML
Imports ClosedXML.Excel
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing

Imports System.Net.Mail
Imports Newtonsoft.Json.Linq
Imports System.Threading.Timer
Imports Newtonsoft.Json
Imports System.Web
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lblIDMarca As System.Windows.Forms.Label
    Friend WithEvents chkMarcheAssociata As System.Windows.Forms.CheckBox
    Friend WithEvents lblIDFornitore As System.Windows.Forms.Label
    Friend WithEvents btnStampaMovimentiArticolo As System.Windows.Forms.Button
    Friend WithEvents col_IDMovArticoli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataOperazione_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDataFattAcquisto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Causale_VenditeEAcquisti As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents IDcategorie_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents categoria_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scaricato_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Caricato_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnitario_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrzUnitarioIvato_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDRegistro_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AliqIva_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RagSociale_DescNominativo_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnnoDocumento_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDocumento_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDoc_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArtAssemblato_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDUtente_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAliqIva_VenditeEAcquisti As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Field initializers run before the body of Sub New, so both decimal counts are already read
    ''' from the database when the constructor builds the price-list column formats below.
    ''' </summary>
    Dim _intNumDecQta As Integer = SQL_intNumDecQta()
    Dim _intNumDecPrz As Integer = SQL_intNumDecPrz()
    Dim _normalizzazioneDescrizioneArticoloInCorso As Boolean = False
    Dim _aggiornamentoConversioneScaricoInCorso As Boolean = False

    '************************
    Dim bitCaricaSeriali As Boolean = False

    ''' <summary>
    ''' Today's day, month and year are captured once, when the form instance is created, and do not
    ''' change while the form stays open.
    ''' </summary>
    Dim giornoCorr As Integer = Convert.ToInt32(DataNow().Day)
    Dim intMeseCorr As Integer = DataNow().Month
    Dim intAnnoCorr As Integer = DataNow().Year

    ''' <summary>
    ''' Brings an older database up to the current schema. Each block runs only when
    ''' verificaEsistColonnaInDB or verificaEsistTabellaInDB returns 0, so calling it again does
    ''' nothing. A new column is filled for every existing row right after it is created, so old
    ''' rows hold a value instead of NULL. The blocks depend on their order: the colour category
    ''' table and its seed row must exist before the TabColori block looks that row up, and
    ''' ARTICOLI.IDCategoriaColore and TabColoriAbilitatiXTaglie.IDCategoriaColore must exist before
    ''' that block writes to them.
    ''' </summary>
    Private Sub UpdateDb()
        If verificaEsistColonnaInDB("ARTICOLI", "id_attribute_group_color") = 0 Then
            CreaColonnaInDB("ARTICOLI", "id_attribute_group_color", "[int] NULL")
            ' The string literal '0' is converted implicitly by SQL Server to the int column type.
            ' The same applies to the other numeric backfills written with quotes.
            cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_color] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "id_attribute_group_size") = 0 Then
            CreaColonnaInDB("ARTICOLI", "id_attribute_group_size", "[int] NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_size] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "nomeGroupAttribColor") = 0 Then
            CreaColonnaInDB("ARTICOLI", "nomeGroupAttribColor", "nvarchar(200) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribColor] = ''", "")
        End If
        If verificaEsistColonnaInDB("ARTICOLI", "nomeGroupAttribSize") = 0 Then
            CreaColonnaInDB("ARTICOLI", "nomeGroupAttribSize", "nvarchar(200) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribSize] = '0'", "")
        End If

        If verificaEsistColonnaInDB("BARCODE_VARIANTI", "IDCodiceIva") = 0 Then
            CreaColonnaInDB("BARCODE_VARIANTI", "IDCodiceIva", "[int] NULL")
            cl._sql_comando("UPDATE BARCODE_VARIANTI SET [IDCodiceIva] = '0'", "")
        End If
        If verificaEsistColonnaInDB("BARCODE_VARIANTI", "PrzVendita") = 0 Then
            CreaColonnaInDB("BARCODE_VARIANTI", "PrzVendita", "decimal(18, 6)")
            cl._sql_comando("UPDATE BARCODE_VARIANTI SET [PrzVendita] = '0'", "")
        End If
        If verificaEsistColonnaInDB("BARCODE_VARIANTI", "PrzVenditaIvato") = 0 Then
            CreaColonnaInDB("BARCODE_VARIANTI", "PrzVenditaIvato", "decimal(18, 6)")
            cl._sql_comando("UPDATE BARCODE_VARIANTI SET [PrzVenditaIvato] = '0'", "")
        End If


        ' Bit columns are backfilled with 'False', which SQL Server stores as 0, so existing items
        ' start with the option off.
        If verificaEsistColonnaInDB("ARTICOLI", "colBACK") = 0 Then
            CreaColonnaInDB("ARTICOLI", "colBACK", "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [colBACK] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM") = 0 Then
            CreaColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM", "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [ScaricoMagazzinoConConversioneUM] = 'False'", "")
        End If

        ' Unit weight and conversion factor are set to 0 rather than left NULL. Arithmetic on
        ' existing items then produces 0 instead of NULL.
        If verificaEsistColonnaInDB("ARTICOLI", "PesoUnitarioGrammi") = 0 Then
            CreaColonnaInDB("ARTICOLI", "PesoUnitarioGrammi", "decimal(18, 3) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [PesoUnitarioGrammi] = 0", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "FattoreConversioneScarico") = 0 Then
            CreaColonnaInDB("ARTICOLI", "FattoreConversioneScarico", "decimal(18, 6) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [FattoreConversioneScarico] = 0", "")
        End If

        If verificaEsistTabellaInDB("TabCategoriaColori") = 0 Then
            ' Creates the colour category lookup with an identity key. The statement is sent
            ' through cl._DataSet, which executes it.
            Dim sql_tab As String = "CREATE TABLE TabCategoriaColori (
                                    [ID] [int] IDENTITY(1,1) NOT NULL,
                                    [CategoriaColore] [nvarchar](200) NULL, 
                                PRIMARY KEY (ID)) "
            Dim dataset As New DataSet
            dataset = cl._DataSet(sql_tab, "Information_SCHEMA.tables")


            ' Seeds the default category that the TabColori block later finds by name. It is
            ' inserted only when the table is created here, so repeated runs add no duplicate. In
            ' a freshly created table it gets ID 1 from IDENTITY(1,1).
            cl._sql_comando("INSERT INTO [TabCategoriaColori] ([CategoriaColore]) VALUES (N'COLORI_GESTIONALE')", "")
        End If

        ' Unlike the other new columns, this one is not backfilled here. Existing rows get a value
        ' only in the TabColori block below, and only on the run that creates
        ' TabColori.IDCategColore.
        If verificaEsistColonnaInDB("ARTICOLI", "IDCategoriaColore") = 0 Then
            CreaColonnaInDB("ARTICOLI", "IDCategoriaColore", "[int] NULL")
        End If
        ' Both added columns of TabColoriAbilitatiXTaglie start at 0 for existing rows. The
        ' IDCategoriaColore value is then overwritten by the TabColori block when that block also
        ' runs.
        If verificaEsistColonnaInDB("TabColoriAbilitatiXTaglie", "IDArticolo") = 0 Then
            CreaColonnaInDB("TabColoriAbilitatiXTaglie", "IDArticolo", "int NULL")
            cl._sql_comando("UPDATE TabColoriAbilitatiXTaglie SET [IDArticolo] = '0'", "")
        End If

        If verificaEsistColonnaInDB("TabColoriAbilitatiXTaglie", "IDCategoriaColore") = 0 Then
            CreaColonnaInDB("TabColoriAbilitatiXTaglie", "IDCategoriaColore", "int NULL")
            cl._sql_comando("UPDATE TabColoriAbilitatiXTaglie SET [IDCategoriaColore] = '0'", "")
        End If

        ' On the run that adds this column, every colour, every item and every enabled colour/size
        ' row is assigned to the default category. Example: a seed row with ID 1 leads to three
        ' UPDATEs, each setting the category column to 1 across its whole table, and any earlier
        ' values are replaced.
        If verificaEsistColonnaInDB("TabColori", "IDCategColore") = 0 Then
            CreaColonnaInDB("TabColori", "IDCategColore", "[int] NULL")

            Dim idCatGestionale As Integer = cl._sqlScalar_int("SELECT id from TabCategoriaColori WHERE CategoriaColore ='COLORI_GESTIONALE'", Nothing)
            cl._sql_comando(String.Format("UPDATE TabColori SET [IDCategColore] = {0}", idCatGestionale), "")
            cl._sql_comando(String.Format("UPDATE ARTICOLI SET [IDCategoriaColore] = {0}", idCatGestionale), "")
            cl._sql_comando(String.Format("UPDATE TabColoriAbilitatiXTaglie SET [IDCategoriaColore] = {0}", idCatGestionale), "")
        End If

        ' HexColor is limited to 10 characters. Existing colours start with an empty string.
        If verificaEsistColonnaInDB("TabColori", "HexColor") = 0 Then
            CreaColonnaInDB("TabColori", "HexColor", "[nvarchar](10) NULL")
            cl._sql_comando("UPDATE TabColori SET [HexColor] = ''", "")
        End If


        ' Product image table, created once. Each row has an identity Id_image that is the
        ' clustered primary key. A row is tied to an item by Id_Articolo and also holds an
        ' attribute id, a barcode, a cover flag and a name of unlimited length. The SET options
        ' travel in the same batch as the CREATE.
        If verificaEsistTabellaInDB("TabImmaginiProdotto") = 0 Then
            Dim sql_tab As String = "SET ANSI_NULLS ON
                SET QUOTED_IDENTIFIER ON

                CREATE TABLE TabImmaginiProdotto ( 
                [Id_image] [int] IDENTITY(1,1) NOT NULL,
                [Id_Articolo] [int] NULL,
                [Id_Attributo] [int] NULL,
                [Barcode] [nvarchar](50) NULL,
	            [cover] [bit] NULL,
                [name] [nvarchar](max) NULL,
                 CONSTRAINT [PK_TabImmaginiProdotto] PRIMARY KEY CLUSTERED 
                ( [Id_image] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] ) ON [PRIMARY]"
            Dim dataset As New DataSet
            dataset = cl._DataSet(sql_tab, "Information_SCHEMA.tables")


        End If

    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because every following step reads or changes controls
    ''' that it creates.
    ''' </summary>
    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        InizializzaControlliConversioneScaricoMagazzino()
        '********************************
        ' Imposta il numero di decimali del datagrid
        '********************************
        dgListiniPrezzi.Columns("dgList_Prz4Dec").DefaultCellStyle.Format = "N" + Convert.ToString(4)
        dgListiniPrezzi.Columns("dgList_Prezzo").DefaultCellStyle.Format = "N" + Convert.ToString(_intNumDecPrz)
        dgListiniPrezzi.Columns("dgList_PrezzoIvato").DefaultCellStyle.Format = "N" + Convert.ToString(_intNumDecPrz)
        ' The markup percentage always shows two decimals, and the three discount columns below
        ' always show one.
        dgListiniPrezzi.Columns("dgList_percRic").DefaultCellStyle.Format = "N" + Convert.ToString(2)
        dgListiniPrezzi.Columns("dgList_RicFisso").DefaultCellStyle.Format = "N" + Convert.ToString(_intNumDecPrz)


        dgListiniPrezzi.Columns("dgList_sc1").DefaultCellStyle.Format = "N" + Convert.ToString(1)
        dgListiniPrezzi.Columns("dgList_sc2").DefaultCellStyle.Format = "N" + Convert.ToString(1)
        dgListiniPrezzi.Columns("dgList_sc3").DefaultCellStyle.Format = "N" + Convert.ToString(1)

        '********************************
        '********************************

        opzInsPrzIvato.Checked = _VisStatoCheckBox("opzInsPrzIvato", Name)
        CkGiacenzaMinoreZero.Checked = _VisStatoCheckBox("CkGiacenzaMinoreZero", Name)
        Dim bitCheckBoxMultilinea As Boolean = _VisStatoCheckBox("CheckBoxMultilinea", Name)
        CheckBoxMultilinea.Checked = bitCheckBoxMultilinea
        ' The saved option is applied inverted. When it is False, the description box becomes
        ' multiline and 95 pixels tall. When it is True, the box is single-line.
        If bitCheckBoxMultilinea = False Then
            txtDescrizione.Multiline = True
            txtDescrizione.Size = New Point(txtDescrizione.Width, 95)


        Else
            txtDescrizione.Multiline = False
        End If

        ' The VAT-inclusive price column is shown only when prices are entered with VAT.
        If opzInsPrzIvato.Checked = True Then
            dgListiniPrezzi.Columns("dgList_PrezzoIvato").Visible = True
        Else
            dgListiniPrezzi.Columns("dgList_PrezzoIvato").Visible = False
        End If

        ' The supplier picker is always enabled, and its label reads "Fornitore di Riferimento".
        cmbUltimoFornitore.Enabled = True
        btnUltimoFornitore.Visible = True
        eticUltimoFornitore.Text = "Fornitore di Riferimento"

        '-----------------------------
        '-----------------------------
        '-----------------------------
        ' PULISCE IL PATH DELLA IMMAGINE, PER IL TRAFERIMENTO DI ARCHIVIO 
        Dim pathimmagine As String = ""
        ' Picks the item attachment folder. "Locale" and "NoCopia" use the AllegatiArticoli
        ' subfolder of the archive folder under the program directory. For example, a program
        ' directory C:\App and archive Arch1 give C:\App\Arch1\AllegatiArticoli. "Personalizzato"
        ' uses the configured path with surrounding blanks trimmed. Any other value leaves the
        ' label empty.
        Select Case _tipologiaPathArticoli()
            Case "Locale", "NoCopia"
                pathimmagine = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli"
            Case "Personalizzato"
                pathimmagine = Trim(_pathAllegatiArticoli())
        End Select
        lblPathFolderImage.Text = pathimmagine

        '-----------------------------
        '-----------------------------
        '-----------------------------
    End Sub


    ''' <summary>
    ''' Switches the form into a restricted mode for editing an item from within a document. The
    ''' caller runs it after construction, because it changes controls that must already exist.
    ''' Panel0 is disabled and the new, duplicate, delete, barcode and copy commands are hidden.
    ''' bitMOdificaDaDoc is set to True.
    ''' </summary>
    Sub MOdalitaMOdificaInDocumento()
        Panel0.Enabled = False

        btnNuovoArt.Visible = False
        bitMOdificaDaDoc = True

        btnNuovoArt.Visible = False
        MnuInseriscieDuplica.Visible = False
        btnElimina.Visible = False
        btnCreaBarcode.Visible = False
        btnCopiaInArchivi.Visible = False
        ' The save button moves into the copy button's place, so it takes the space the hidden
        ' button leaves.
        btnRegArt.Location = New System.Drawing.Point(btnCopiaInArchivi.Location.X, btnCopiaInArchivi.Location.Y)

        ' When MagazzinoAssociatoUtente returns a nonzero value, the warehouse choices for both
        ' the item and its components are locked. When it returns 0, they stay editable.
        If MagazzinoAssociatoUtente() <> 0 Then

            cmbMagazzino.Enabled = False
            btnMagazzino.Enabled = False

            cmbMagArtComposti.Enabled = False
            btnSelMagArtComp.Enabled = False

        End If

    End Sub

    Private Sub Form_Articoli_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

    End Sub

    ''' <summary>
    ''' Focus returns to the barcode field on every activation, including when the user switches
    ''' back from another window, so keyboard input lands there first.
    ''' </summary>
    Private Sub Articoli_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        txtBarcode.Focus()
    End Sub

End Class
