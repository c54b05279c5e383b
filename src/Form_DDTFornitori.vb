Imports System.ComponentModel
Imports ClosedXML
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Threading
Imports Zen.Barcode
Imports Saraff.Twain

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents del_Libero1 As LinkLabel
    Friend WithEvents txtLibero1 As TextBox
    Friend WithEvents btnLibero1 As Button
    Friend WithEvents Label134 As Label
    Friend WithEvents lblTotQta As Label
    ''' <summary>
    ''' The columns from here on are the per-line columns. The integer nCol_ fields further down
    ''' keep their positions, so a column's Index, not its field name, is what those index-based
    ''' reads and writes depend on.
    ''' </summary>
    Friend WithEvents IDRiga As DataGridViewTextBoxColumn
    Friend WithEvents IDFattura As DataGridViewTextBoxColumn
    Friend WithEvents NumDoc As DataGridViewTextBoxColumn
    Friend WithEvents categoria As DataGridViewTextBoxColumn
    ''' <summary>
    ''' An image column shows its cell's image, and a cell with no value shows the column's default
    ''' image. Assigning anything other than an Image or Icon to a cell makes formatting fail when
    ''' the cell is painted.
    ''' </summary>
    Friend WithEvents col_ModArticolo As DataGridViewImageColumn
    Friend WithEvents UnitàM As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Link cells raise CellContentClick only when the link text is clicked. A click on the empty
    ''' part of the cell raises only CellClick, so handlers for this and the other link columns
    ''' should choose the event to match.
    ''' </summary>
    Friend WithEvents AliquotaIVA As DataGridViewLinkColumn
    Friend WithEvents PrzIvaEscl As DataGridViewTextBoxColumn
    Friend WithEvents PrzIvaIncl As DataGridViewTextBoxColumn
    Friend WithEvents StoricoPrezzi As DataGridViewLinkColumn
    ''' <summary>
    ''' A checkbox cell keeps a ticked value pending while it is in edit mode. CellValueChanged
    ''' fires only after the edit is committed, either by leaving the cell or by calling CommitEdit
    ''' from CurrentCellDirtyStateChanged. Reading the cell during the click can therefore return
    ''' the old state.
    ''' </summary>
    Friend WithEvents colCheckListino As DataGridViewCheckBoxColumn
    Friend WithEvents Sconto1 As DataGridViewTextBoxColumn
    Friend WithEvents Sconto2 As DataGridViewTextBoxColumn
    Friend WithEvents Sconto3 As DataGridViewTextBoxColumn
    Friend WithEvents Sconto4 As DataGridViewTextBoxColumn
    Friend WithEvents Sconto5 As DataGridViewTextBoxColumn
    Friend WithEvents PrzUnitScontato As DataGridViewTextBoxColumn
    Friend WithEvents PrzUnitScontatoIvato As DataGridViewTextBoxColumn
    Friend WithEvents CentroDiCosto As DataGridViewLinkColumn
    Friend WithEvents IDCentroDiCosto As DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As DataGridViewTextBoxColumn
    Friend WithEvents TotaleImposta As DataGridViewTextBoxColumn
    Friend WithEvents IDCodIva As DataGridViewTextBoxColumn
    Friend WithEvents Anno As DataGridViewTextBoxColumn
    Friend WithEvents IDCategorie As DataGridViewTextBoxColumn
    Friend WithEvents Importo As DataGridViewTextBoxColumn
    Friend WithEvents ImportoIvato As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents colTipoConto As DataGridViewLinkColumn
    Friend WithEvents IDDocIncluso As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDocIncluso As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Same commit rule as the other checkbox column. Code that reads this value straight after a
    ''' click must first commit the pending edit, or it sees the previous True/False.
    ''' </summary>
    Friend WithEvents MovimentaMag As DataGridViewCheckBoxColumn
    Friend WithEvents DataScadLotto As DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto As DataGridViewTextBoxColumn
    Friend WithEvents Giacenza As DataGridViewTextBoxColumn
    Friend WithEvents col_Marca As DataGridViewTextBoxColumn
    Friend WithEvents col_SottoCategoria As DataGridViewTextBoxColumn
    Friend WithEvents colIDFormato As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As DataGridViewTextBoxColumn
    Friend WithEvents btnMovWMS As Button

    ''' <summary>
    ''' Class-level Boolean; it starts False until code sets it.
    ''' </summary>
    Private bitAvviSpostamentoColonne As Boolean
    Private strCodHD As String
    ''' <summary>
    ''' In a class, Dim declares a Private field, the same as Private. These strings start as
    ''' Nothing. VB's = operator treats Nothing and a zero-length string as equal, but String
    ''' methods such as Length throw NullReferenceException on Nothing.
    ''' </summary>
    Dim Col_seleziona As String
    Dim Col_InsQtà As String
    Dim Col_InsPrzImp As String
    Dim Col_InsPrzIvato As String
    Dim Col_InsSc1 As String
    Dim Col_InsSc2 As String
    Dim Col_InsSc3 As String

    ''' <summary>
    ''' An untyped ArrayList that stores every element as Object, so values read back need a cast.
    ''' </summary>
    Dim _ArrayBarcode As New ArrayList

    ''' <summary>
    ''' Integer identifiers default to 0 until set. Any check of whether a record has been loaded
    ''' can only tell 0 apart from assigned values, because nothing here distinguishes "not set"
    ''' from an explicit 0.
    ''' </summary>
    Private intIDBollaAcq As Integer
    Private intAnnoDocumento As Integer
    ''' <summary>
    ''' Public fields can be read and written by any code holding a reference to the form, for
    ''' example before it is shown. Private fields are reachable only from inside the class.
    ''' </summary>
    Public bitAvviaFiltro As Boolean
    Private IntArticoloAssociato As Integer
    Private intIDArtAssociato As Integer
    ''' <summary>
    ''' Starts False. Public Registra and bitmodificaInRiga below also start False, and
    ''' numRIgaDaMdificare starts at 0, until set.
    ''' </summary>
    Private insPrzManuale As Boolean
    Public bitmodificaInRiga As Boolean
    Public numRIgaDaMdificare As Integer
    Private bitMostraGiacenza As Boolean
    ''' <summary>
    ''' Microsoft.VisualBasic.Collection indexes from 1, not 0. After two Add calls the items are
    ''' Item(1) and Item(2), Count is 2, and Item(0) throws. Like the other object fields, it is
    ''' Nothing until created with New.
    ''' </summary>
    Dim ScadenzePagamenti As Collection

    ''' <summary>
    ''' A Date field starts at Date.MinValue rather than Nothing, because Date is a value type.
    ''' </summary>
    Dim DataDocumento As Date
    Dim strNomeDocumento As String
    Dim strDescrizioneDocumento As String

    ''' <summary>
    ''' These Nullable(Of DateTime) fields start with HasValue False. In VB, comparing one with =
    ''' while either side has no value yields Nothing, and an If on that result takes the False
    ''' branch. Use HasValue, or GetValueOrDefault, when "not recorded" must be told apart from a
    ''' real value.
    ''' </summary>
    Private _dataRegistrazioneOriginale As Nullable(Of DateTime)
    Private _dataDDTOriginale As Nullable(Of DateTime)

    ''' <summary>
    ''' Column indices default to 0, which is a valid index (the first column). A read or write
    ''' through one of these fields before it is assigned therefore targets column 0 instead of
    ''' failing. For example, Rows(r).Cells(nCol_Quantità) with nCol_Quantità still 0 addresses the
    ''' first cell of row r.
    ''' </summary>
    Dim nCol_NumDoc As Integer
    Dim nCol_CodArticolo As Integer
    Dim nCol_categoria As Integer
    Dim nCol_UnitàM As Integer
    Dim nCol_AliquotaIVA As Integer
    Dim nCol_Quantità As Integer
    Dim nCol_PrzUnit4dec As Integer
    Dim ncol_PrzIvaEscl As Integer
    Dim ncol_PrzIvaIncl As Integer
    Dim nCol_Sconto1 As Integer
    Dim nCol_Sconto2 As Integer
    Dim nCol_Sconto3 As Integer
    Dim nCol_Sconto4 As Integer
    Dim nCol_Sconto5 As Integer
    Dim nCol_TotImponibile As Integer
    Dim nCol_TotImposta As Integer
    Dim nCol_IDCodIva As Integer
    Dim nCol_Anno As Integer
    Dim nCol_IDCategorie As Integer
    Dim nCol_Importo As Integer
    Dim ncol_ImportoIvato As Integer
    Dim nCol_IDDocIncluso As Integer
    Dim nCol_IDTipoDocIncluso As Integer
    Dim nCol_CaricaMagazzino As Integer
    Dim ncol_IDTaglia As Integer
    Dim ncol_IDColore As Integer
    ''' <summary>
    ''' Declared Private instead of Dim; in a class both give the same private access, so these two
    ''' behave exactly like the Dim index fields around them.
    ''' </summary>
    Private ncol_IDCentroDiCosto As Integer
    Private ncol_CentroDiCosto As Integer
    Dim nCol_StoricoPrz As Integer

    ''' <summary>
    ''' Decimal stores base-10 digits exactly. A price such as 12.3456 stays 12.3456, and 0.1D +
    ''' 0.2D equals 0.3D exactly, which Double does not guarantee. Both fields start at 0D.
    ''' </summary>
    Dim valPrz4decManuale_textBox As Decimal

    ''' <summary>
    ''' Pending list prices per article and list; Load gives it its columns.
    ''' </summary>
    Dim DTListini As New DataTable

    ''' <summary>
    ''' Private Boolean flag that starts False.
    ''' </summary>
    Private _Serv_Backup_Active As Boolean

End Class
