<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnApriElenco As System.Windows.Forms.Button
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtConto As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtBancaAzienda As System.Windows.Forms.TextBox
    Friend WithEvents txtIDBancaNs As System.Windows.Forms.TextBox
    Friend WithEvents btnBanca As System.Windows.Forms.Button
    Friend WithEvents lblBancaRifAzienda As System.Windows.Forms.Label
    Friend WithEvents lblIban As System.Windows.Forms.Label
    Friend WithEvents lblValIban As System.Windows.Forms.Label
    Friend WithEvents lblValCCNum As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panParziali As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid of partial payments; the col_ fields further down give named access to its columns, so
    ''' code that uses them keeps working if the columns are reordered, whereas access by numeric
    ''' index would not.
    ''' </summary>
    Friend WithEvents dgDettParziali As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddParziali As System.Windows.Forms.Button
    Friend WithEvents txtImportoPagato As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizionePagamento As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents dteDataPagamParz As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtIDPagamento As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblRataNonSaldata As System.Windows.Forms.Label
    Friend WithEvents lblRataSaldata As System.Windows.Forms.Label
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents txtIDBancaNominativo As System.Windows.Forms.TextBox
    Friend WithEvents dteDataPagamento As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' CheckedChanged on a CheckBox fires for changes made in code as well as clicks, so setting
    ''' opzStatoSaldo or opzDocSaldato programmatically also runs any handler bound to them.
    ''' </summary>
    Friend WithEvents opzStatoSaldo As System.Windows.Forms.CheckBox
    Friend WithEvents col_IDDettPagamento As DataGridViewTextBoxColumn
    Friend WithEvents col_IDPagamento As DataGridViewTextBoxColumn
    Friend WithEvents col_IDDocumento As DataGridViewTextBoxColumn
    Friend WithEvents col_DataPagamento As DataGridViewTextBoxColumn
    Friend WithEvents col_DescrizionePagamento As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoPagato As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicks on an image cell are raised as CellClick or CellContentClick on the grid, not on the
    ''' column, so a handler for colElimina has to compare the event's ColumnIndex with this
    ''' column's Index and ignore header clicks, where RowIndex is -1.
    ''' </summary>
    Friend WithEvents colElimina As DataGridViewImageColumn
    Friend WithEvents lblImportoResiduo As Label
    Friend WithEvents lblImportoSaldato As Label
    Friend WithEvents txtImportoSaldato As TextBox
    Friend WithEvents txtImportoResiduo As TextBox

    'variabili che verranno passate al dialog lista Conti
    Private _IDConto As Integer

    ''' <summary>
    ''' Public fields let the opener set these after New and before the form is shown; if left
    ''' unset, bitAcconto is False and both IDs are 0, so 0 cannot be told apart from "not
    ''' provided".
    ''' </summary>
    Public bitAcconto As Boolean
    Public _IDPagamento As Integer
    Public _IDDocumento As Integer

    ''' <summary>
    ''' _tipoPag is Nothing until a caller assigns it; the VB = operator treats Nothing as equal to
    ''' an empty string, but calling a String method on it directly throws a NullReferenceException.
    ''' </summary>
    Public _tipoPag As String
    ''' <summary>
    ''' These private fields keep state between event handlers for this one form instance; they are
    ''' not reset when the form is hidden and shown again, only when a new instance is created.
    ''' </summary>
    Private TipoAggiornamento As String
    Private strTipoNominativo As String
    Private intIDNominativo As Integer
    Private intIDBancaNominativo As Integer
    ''' <summary>
    ''' Because FormAperta is typed As Object, member calls on it are late bound, so they compile
    ''' only under Option Strict Off and fail at run time, not at compile time, if the member is
    ''' missing.
    ''' </summary>
    Private FormAperta As Object
    Private intIDmodPagamento As Integer

    ''' <summary>
    ''' The control fields above must be created by InitializeComponent before anything else runs,
    ''' so any extra setup added to this constructor belongs after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form releases its own resources even if disposing the
        ' component container throws.
        Try
            ' components is Nothing when the form holds no container-owned components; when
            ' disposing is False the call comes from finalization, where other managed objects
            ' must not be touched, so only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call must always run, whatever the value of disposing, because it releases
            ' the window handle and the control collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
