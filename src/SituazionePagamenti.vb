<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SituazionePagamenti
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ncol_DataPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The Value of a checkbox column cell is an Object. In a bound or new row it can be Nothing or
    ''' DBNull instead of a Boolean, so check it before converting.
    ''' </summary>
    Friend WithEvents ncol_Acconto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_Saldato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_Entrata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_Uscita As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_ImportoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_TipoPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_DataFattura As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These two declarations use short type names, so they compile only while System.Windows.Forms
    ''' is imported at file or project level.
    ''' </summary>
    Friend WithEvents ColAssegnoIncassato As DataGridViewCheckBoxColumn
    Friend WithEvents ColDataVersamentoAssegno As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both flags belong to each form instance: _formInCaricamento is True from construction until
    ''' code clears it, and _filtraInEsecuzione begins False. They are plain fields without locking,
    ''' so read and write them on the UI thread only.
    ''' </summary>
    Private _formInCaricamento As Boolean = True
    Private _filtraInEsecuzione As Boolean = False
    ''' <summary>
    ''' A class-level Dim declares a Private field. FiltraDettagliPagamenti stays Nothing until a
    ''' DataSet is assigned, so any read before that must check for Nothing.
    ''' </summary>
    Dim FiltraDettagliPagamenti As DataSet

    ''' <summary>
    ''' Field initializers run inside New before InitializeComponent, so the day, month and year
    ''' come from DataNow once per instance. A form left open past midnight keeps the earlier date
    ''' parts.
    ''' </summary>
    Dim giornoCorr As Integer = DataNow.Day
    Dim intMeseCorr As Integer = DataNow.Month
    Dim intAnnoCorr As Integer = DataNow.Year

    ''' <summary>
    ''' A Visual Basic Collection is one-based and holds Object items. Keys are optional but must be
    ''' unique when given, and adding a duplicate key raises an error.
    ''' </summary>
    Dim CollectionPagSelect As New Collection
    ''' <summary>
    ''' Being fields, these keep their last value between calls on the same instance. strData and
    ''' sqlVL are Nothing until assigned, and intIDCliente starts at 0.
    ''' </summary>
    Dim strData As String
    Dim sqlVL As String
    Dim intIDCliente As Integer
    ''' <summary>
    ''' Any work run on thVisTotSelez that touches labels or the grid must go through Invoke or
    ''' BeginInvoke to reach the UI thread.
    ''' </summary>
    Dim thVisTotSelez As System.Threading.Thread

    ''' <summary>
    ''' InitializeComponent creates and lays out every control declared above and attaches their
    ''' WithEvents handlers. Code that uses a control must therefore run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when called from finalization, and managed objects must not
        ' be touched then. components stays Nothing when no designer component needs it, which is
        ' why it is tested first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call disposes the form's child controls and releases its window handle. It must
        ' run on both paths, even when components was skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
