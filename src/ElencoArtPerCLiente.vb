Imports System.Data.SqlClient
Imports ClosedXML
Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ElencoArtPerCLiente
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check runs only on the explicit dispose path (disposing True). On the finalizer path
        ' it is skipped, so other managed objects are not touched. The Nothing test covers a form
        ' whose designer code never created the components container.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container releases every component registered in it. Controls held by
            ' the fields below are not released here; they are disposed through the form's own
            ' control tree.
            components.Dispose()
        End If
        ' The base call sits outside the If, so the form's window handle and child controls are
        ' released on both paths, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn30 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnInserisci As Button
    Friend WithEvents Panel19 As Panel
    ''' <summary>
    ''' The checkbox, date picker and label work together as one date filter tied to the last-price
    ''' option.
    ''' </summary>
    Friend WithEvents chkUsaFiltroDataUltimoPrezzo As CheckBox
    Friend WithEvents dtpFiltroDataUltimoPrezzoDa As DateTimePicker
    Friend WithEvents lblFiltroDataUltimoPrezzo As Label
    Friend WithEvents opzPrzEScAssociati As RadioButton
    Friend WithEvents opzPrzListinoEScNominativo As RadioButton
    Friend WithEvents opzUltimoPrezzoCliente As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDescrizioneSearch As TextBox
    Friend WithEvents txtCodArtSearch As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtBarcodeSearch As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents col_CodArticolo As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie As DataGridViewTextBoxColumn
    Friend WithEvents IDCodiceIVA As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto1 As DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto2 As DataGridViewTextBoxColumn
    Friend WithEvents col_Sconto3 As DataGridViewTextBoxColumn
    Friend WithEvents col_PrezzoScontato As DataGridViewTextBoxColumn
    Friend WithEvents Abilita As DataGridViewCheckBoxColumn
    Friend WithEvents IDMagazzino As DataGridViewTextBoxColumn
    Friend WithEvents EliminaArtAssoc As DataGridViewImageColumn
    Friend WithEvents btnMostraTuttiArticoli As Button
    Friend WithEvents lblInfoLimiteRecord As Label
    Friend WithEvents Panel4 As Panel
    ''' <summary>
    ''' These two radio buttons sit in a separate group from the three pricing options.
    ''' </summary>
    Friend WithEvents opzCheContiene As RadioButton
    Friend WithEvents opzCheIniziaPer As RadioButton
    Friend WithEvents lblSuggerimentoTasti As Label

    ''' <summary>
    ''' Integer fields default to 0 until assigned. Code that reads these identifiers before they
    ''' are set sees 0 rather than an error.
    ''' </summary>
    Private intID As Integer
    Private intTIpoDocAttivo As Integer
    Private _intIDAnagrafica As Integer
    ''' <summary>
    ''' This field is Public, so code outside the form can set it directly.
    ''' </summary>
    Public _CodiceDocumento As String
    ''' <summary>
    ''' The timer is created by a field initializer, which runs before the constructor body. It
    ''' therefore already exists when InitializeComponent runs. WithEvents lets a Handles clause
    ''' bind to its events.
    ''' </summary>
    Private WithEvents tmrRicerca As New Timer
    Private Registra As Boolean
    ''' <summary>
    ''' This Public Boolean defaults to False, so a caller that reads it after the form closes sees
    ''' False unless the form's code set it to True.
    ''' </summary>
    Public esito As Boolean
    Private numRiga As Integer
    ''' <summary>
    ''' These two amounts use Decimal, which keeps exact decimal digits for money values.
    ''' </summary>
    Private prezzoImponibile As Decimal
    Private ImportoRigaIvato As Decimal

    ''' <summary>
    ''' The quantity and the three discounts use Single, which keeps only about seven significant
    ''' digits. Mixing them with the Decimal fields above requires a conversion, and values such as
    ''' 0.1 are not stored exactly.
    ''' </summary>
    Private qtaInserita As Single
    Private intsconto1 As Single
    Private intsconto2 As Single
    Private intsconto3 As Single
    ''' <summary>
    ''' A String field is Nothing until assigned, not an empty string.
    ''' </summary>
    Private strNumDoc As String
    ''' <summary>
    ''' The nCol_ fields hold column positions as integers and all start at 0. Because 0 is also a
    ''' valid index, a position that is never assigned silently addresses the first column instead
    ''' of failing.
    ''' </summary>
    Private nCol_IDRiga As Integer
    Private nCol_IDDocumento As Integer
    Private nCol_NumDoc As Integer
    Private nCol_CodArticolo As Integer
    Private nCol_Descrizione As Integer
    Private nCol_UnitàM As Integer
    Private nCol_AliquotaIVA As Integer
    Private nCol_Quantità As Integer
    Private nCol_Listino As Integer
    Private ncol_ModListino As Integer
    Private nCol_PrzUnit4dec As Integer
    Private ncol_PrzIvaEscl As Integer
    Private ncol_PrzIvaIncl As Integer
    Private nCol_TotImponibile As Integer
    Private nCol_TotImposta As Integer
    Private nCol_Importo As Integer
    Private ncol_ImportoIvato As Integer
    Private nCol_prezzoAcquisto As Integer
    Private ncol_przAcquistoIvato As Integer
    Private nCol_IDarticolo As Integer
    Private nCol_IDCodIva As Integer
    Private nCol_Anno As Integer
    Private nCol_IDCategorie As Integer
    Private nCol_Provv As Integer
    Private nCol_percentRic As Integer
    Private nCol_CalcRitAcconto As Integer
    Private nCol_Magazzino As Integer
    Private nCol_IDDocIncluso As Integer
    Private nCol_IDTipoDocIncluso As Integer
    Private nCol_ScaricaMagazzino As Integer
    Private nCol_PrzScontato As Integer
    Private ncol_SerialeLotto As Integer
    Private ncol_DataScadLotto As Integer
    Private ncol_IDTipologiaArt As Integer
    Private nCol_IDTipoConto As Integer
    Private ncol_TipoConto As Integer
    Private nCol_StoricoPrz As Integer
    Private ncol_CentroDiCosto As Integer
    Private ncol_IDCentroDiCosto As Integer
    ''' <summary>
    ''' This identifier is kept separately from _intIDAnagrafica above. The two are independent
    ''' fields, and both start at 0.
    ''' </summary>
    Private _intIDCliente As Integer

    ' Soglia di articoli per il caricamento all'avvio.
    Private Const MAX_ARTICOLI_AVVIO As Integer = 300

    ''' <summary>
    ''' The explicit False matches the Boolean default, so the field starts off whether or not the
    ''' initializer is kept.
    ''' </summary>
    Private _mostraTuttiArticoli As Boolean = False

    ' Tipi documento di vendita
    Private Const TIPI_DOC_VENDITA_PREZZO_CLIENTE As String = "1,2,6,8"
    ' Tipi documento di acquisto
    Private Const TIPI_DOC_ACQUISTO_PREZZO_FORNITORE As String = "4,11,10,15,14"

    ''' <summary>
    ''' This flag starts at False and has no initial value of its own beyond that.
    ''' </summary>
    Private _caricamentoFiltroDataUltimoPrezzo As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because every WithEvents
    ''' control field is Nothing until it executes. Field initializers such as the timer and the two
    ''' Boolean flags have already run when this call is reached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
