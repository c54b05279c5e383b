Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkAttivaPaginazione As System.Windows.Forms.CheckBox
    Friend WithEvents panScrollRecord As System.Windows.Forms.Panel
    Friend WithEvents lblTotRows As System.Windows.Forms.Label
    Friend WithEvents btnPrecedente As System.Windows.Forms.Button
    Friend WithEvents btnPrimo As System.Windows.Forms.Button
    Friend WithEvents btnUltimo As System.Windows.Forms.Button
    Friend WithEvents btnSuccessivo As System.Windows.Forms.Button
    Friend WithEvents lblPageStart As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkArticoliContrassegnato As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents txtTotQtaDisponibile As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' Declaration order does not set the order in which columns appear. The grid shows them by
    ''' each column's DisplayIndex, and by the order they were added to its Columns collection.
    ''' </summary>
    Friend WithEvents seleziona As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CodiceArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CodiceArtSostituito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSottoCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Marca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCodiceIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitoreIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoListino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoListinoIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sc1Art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sc2Art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sc3Art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sc4Art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sc5Art As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CostoMedio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_AliqIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtàDisponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtàMinima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_qtaAcquistata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_qtaVenduta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_qta_inArrivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_qtaImpegnata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SocietàF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents selezionato As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicks on a DataGridViewLinkColumn cell reach the grid through CellContentClick and its
    ''' column index, not through a click event on the column object.
    ''' </summary>
    Friend WithEvents Dettagli As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents colVisMovArticolo As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents IDTipologiaArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagraficaFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtTotValoreTotale As System.Windows.Forms.TextBox

    ''' <summary>
    ''' It is declared without WithEvents, so no Handles clause can bind to it. Any Tick handler
    ''' must be wired with AddHandler after an instance is assigned, and the field is Nothing until
    ''' then.
    ''' </summary>
    Private filtroTimer As Timer

    ''' <summary>
    ''' An Integer field starts at 0 until assigned. Any division or Mod by it must run only after
    ''' it holds a positive value, or it raises DivideByZeroException.
    ''' </summary>
    Private pageRows As Integer

    ''' <summary>
    ''' GetAsyncKeyState reads the physical key state at the moment of the call, not from the
    ''' message queue. The most significant bit of the returned Short is set while the key is held,
    ''' so a negative result means the key is down. Keys values map to virtual-key codes only for
    ''' plain keys. For modifiers, pass Keys.ShiftKey or Keys.ControlKey, not Keys.Shift or
    ''' Keys.Control, which are flag bits above the key code range. ExactSpelling binds to this
    ''' exact export name, which has no A or W variant.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Private Shared Function GetAsyncKeyState(ByVal vKey As System.Windows.Forms.Keys) As Short
    End Function

    Private drag As Boolean
    Private bitAvviSpostamentoColonne As Boolean


#Region "spostamento colonne datagrid"

#End Region 'spostamento colonne datagrid

    Private numriga As Integer
    Private NumArticoli As Integer
    Private intIDMagazzino As Integer
    Private intIDArticolo As Integer

    Private ProdAssemblato As Boolean

    'riferito al metodo AggiornaGiacenza, verifica se è stata fatta prima una vendita a peso (true) o un acquisti (false) per svuotare o aggiungere un carico di prodotto in magazzino
    Private ProdottoVendutoSfuso As Boolean

#Region "controllo codice articolo e barcode già esistenti"

    'riferito alla verifica se il codice articolo è già esistente nell'archivio
    Private CodArtEsistente As Boolean

    'riferito alla verifica se il barcode è già esistente nell'archivio
    Private BarcodeEsistente As Boolean

#End Region 'verifica se ci sono valori duplicati

    ''' <summary>
    ''' Boolean fields start as False until assigned, so every flag in this group reads False before
    ''' any code sets it.
    ''' </summary>
    Private caricaInMag As Boolean
    Private frmNomeFormAttivo As String
    ''' <summary>
    ''' Single keeps only about seven significant digits. Fractional quantities can pick up rounding
    ''' error, so a test for exact equality, for example against zero after subtracting, may fail
    ''' where the decimal values look equal.
    ''' </summary>
    Private QtàArticolo As Single
    Private VoceSelezionata As Boolean

#Region "Stringa SQL per estrazione selezionativa"

    Private nCol_seleziona As Integer

    ''' <summary>
    ''' These String fields start as Nothing, not as an empty string. VB's &amp; and = treat Nothing
    ''' as empty, but a member call such as Length, Trim or Replace on an unassigned one throws
    ''' NullReferenceException.
    ''' </summary>
    Private strStringaSQL As String
    Private strCondizWhere As String
    ''' <summary>
    ''' The separate filtered and selected WHERE strings let each keep its own value when the other
    ''' is rebuilt. Reassigning one leaves the others as they were.
    ''' </summary>
    Private strCondizWhereFiltrati As String
    Private strCondizWhereSelezionati As String

#End Region 'Stringa SQL per estrazione selezionativa

#Region "oggetti da stampare"

#End Region 'oggetti da stampare

    Private bitAvviaFiltro As Boolean

    ''' <summary>
    ''' Like nCol_seleziona, this field starts at 0, which is also the index of the grid's first
    ''' column. A comparison against it before it is assigned matches column 0.
    ''' </summary>
    Private ncol_Dettagli As Integer


    Private _bitMostraPrezziListini As Boolean

    ''' <summary>
    ''' Both backup flags start as False. Code that reads them before they are set sees the service
    ''' as inactive and the drive as present.
    ''' </summary>
    Private _Serv_Backup_Active As Boolean
    Private _Drive_Backup_IsGone As Boolean




    'campo utilizzato per valorizzare la datasource del datagrid
    Private _DTArticoli As DataTable


End Class
