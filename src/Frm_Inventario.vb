Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports Zen.Barcode
Imports System.ComponentModel
Imports ClosedXML.Excel.CalcEngine
Imports System.Security.Principal
Imports System.ServiceProcess


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Inventario
    Inherits System.Windows.Forms.Form

    'Component richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents IDcategorie As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo As DataGridViewTextBoxColumn
    Friend WithEvents colBarcode As DataGridViewTextBoxColumn
    Friend WithEvents categoria As DataGridViewTextBoxColumn
    ''' <summary>
    ''' As a link column, a click on the link text raises the grid's CellContentClick event. A click
    ''' elsewhere in the cell raises only CellClick, so handlers that react to the link should test
    ''' the column index there.
    ''' </summary>
    Friend WithEvents Descrizione As DataGridViewLinkColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents DataOperazione As DataGridViewTextBoxColumn
    Friend WithEvents Giacenza As DataGridViewTextBoxColumn
    Friend WithEvents col_Taglia As DataGridViewTextBoxColumn
    Friend WithEvents col_Colore As DataGridViewTextBoxColumn
    Friend WithEvents col_SerialeLotto As DataGridViewTextBoxColumn
    Friend WithEvents col_Scadenza As DataGridViewTextBoxColumn
    Friend WithEvents colPrezzoUnitario As DataGridViewTextBoxColumn
    Friend WithEvents colPrzUnitarioIvato As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitore As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitoreIvato As DataGridViewTextBoxColumn
    Friend WithEvents Valore_Totale As DataGridViewTextBoxColumn
    Friend WithEvents Valore_TotaleIvato As DataGridViewTextBoxColumn
    Friend WithEvents col_CostoEffettivo As DataGridViewTextBoxColumn
    Friend WithEvents col_ValTotaleEffettivo As DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is also a link column, so it follows the same CellContentClick rule as the description
    ''' column.
    ''' </summary>
    Friend WithEvents DescrizioneNominativo As DataGridViewLinkColumn
    Friend WithEvents IDAnagraficaFornitore As DataGridViewTextBoxColumn
    Friend WithEvents colVisMovArticolo As DataGridViewLinkColumn
    Friend WithEvents colContrassegna As DataGridViewLinkColumn

    ''' <summary>
    ''' Dim at class level makes this field Private. It holds 0 until something assigns it.
    ''' </summary>
    Dim pageRows As Integer

    'Per filtrare gia ad avvio con i campi CLIENTE/CATEGORIA/ecc...
    Private DSFiltraInventario As DataSet
    ''' <summary>
    ''' This is a String field, so it is Nothing rather than an empty string until it is assigned.
    ''' </summary>
    Private strStringaSQL As String

    'serve a capire se sto filtrando per 7/30 giorni
    Private strPeriodoDiRiferimento As String

    'Colonne della griglia
    Private nCol_IDArticolo As Integer
    ''' <summary>
    ''' These index fields default to 0, which is a valid column index. If one is read before it is
    ''' set, it silently addresses the first column instead of failing.
    ''' </summary>
    Private nCol_IDcategorie As Integer
    Private nCol_CodiceArticolo As Integer
    Private nCol_categoria As Integer
    Private nCol_Descrizione As Integer
    Private nCol_UM As Integer
    Private nCol_DataOperazione As Integer
    Private nCol_Giacenza As Integer
    Private nCol_PrezzoFornitore As Integer
    Private nCol_PrezzoFornitoreIvato As Integer
    Private nCol_Valore_Totale As Integer
    Private nCol_Valore_TotaleIvato As Integer
    Private nCol_IDMagazzino As Integer
    ''' <summary>
    ''' This flag starts False.
    ''' </summary>
    Private bitAvviaFiltro As Boolean

    ''' <summary>
    ''' As a Const, the value 100 is fixed when the code is built and cannot be changed at run time.
    ''' For example, if it serves as a page size, 250 rows would need three pages holding 100, 100
    ''' and 50 rows.
    ''' </summary>
    Private Const INVENTARIO_RIGHE_PER_PAGINA As Integer = 100
    ''' <summary>
    ''' These mode labels are compared as exact text. Under the default Option Compare Binary, a
    ''' difference in case or spacing between a constant and the text it is tested against makes the
    ''' match fail.
    ''' </summary>
    Private Const MODALITA_GIACENZA_FISICA As String = "Giacenza fisica"
    Private Const MODALITA_VALORIZZAZIONE_GESTIONALE As String = "Valorizzazione gestionale"
    Private Const MODALITA_INVENTARIO_CONTABILE As String = "Inventario contabile"
    ''' <summary>
    ''' The cost-criterion labels follow the same exact-text rule as the mode labels above.
    ''' </summary>
    Private Const CRITERIO_ULTIMO_COSTO As String = "Ultimo costo di acquisto"
    Private Const CRITERIO_COSTO_MEDIO As String = "Costo medio ponderato"

    'backup a USB
    Private _Serv_Backup_Active As Boolean
    ''' <summary>
    ''' This backup filter string starts as Nothing.
    ''' </summary>
    Private _paramFilterBackup As String
    ''' <summary>
    ''' This Boolean starts False and keeps its value until code assigns it.
    ''' </summary>
    Private _Drive_Backup_IsGone As Boolean
    ''' <summary>
    ''' This String field starts as Nothing. Passing Nothing as a SqlConnection connection string
    ''' leaves the connection unconfigured, so opening it fails.
    ''' </summary>
    Private _USB_ConnStringDb As String
End Class
