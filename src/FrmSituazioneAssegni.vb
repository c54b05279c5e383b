Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSituazioneAssegni
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtCercaXNominativo As System.Windows.Forms.TextBox
    Friend WithEvents txtIDAnagr As System.Windows.Forms.TextBox
    Friend WithEvents btnClienti As System.Windows.Forms.Button
    Friend WithEvents lblNominativo As System.Windows.Forms.Label
    Friend WithEvents lblTotaleImporto As System.Windows.Forms.Label
    Friend WithEvents lblTotaleSaldoResiduo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents grpTIpoNominativo As System.Windows.Forms.Panel
    Friend WithEvents grp_StatoPagamento As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the chk prefix these are RadioButtons, so when they share a container, checking one
    ''' clears the other, which CheckBoxes would not do.
    ''' </summary>
    Friend WithEvents chkVisAll As System.Windows.Forms.RadioButton
    Friend WithEvents chkRaggruppa As System.Windows.Forms.RadioButton
    Friend WithEvents ColDataVersamentoAssegno As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is a link column, so a click on its link raises the grid's CellContentClick event for
    ''' that cell rather than an event of the column itself.
    ''' </summary>
    Friend WithEvents ncol_DescrizioneDoc As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents colDettPagamenti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_nominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_IDPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_IDModPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_IDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_NumeroDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_ImportoRata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_DescrizionePagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_ImportoSaldato As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A click on a check box cell changes the cell's value only when the cell leaves edit mode or
    ''' the grid commits the edit. Until then, code that reads these cells right after the click
    ''' sees the previous state.
    ''' </summary>
    Friend WithEvents ColAssegnoIncassato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_Acconto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_Saldato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_Entrata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_Uscita As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ncol_DataFattura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_ImportoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_DataPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_DataScadenzaRata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_TipoPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ncol_AccreditoIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAddChild As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' It is declared without New, so it is Nothing until some code assigns a DataSet, and reading
    ''' its Tables before that throws a NullReferenceException.
    ''' </summary>
    Dim FiltraDettagliPagamenti As DataSet
    ''' <summary>
    ''' It is created with each form instance, so it starts empty and lives as long as the form.
    ''' </summary>
    Dim DSDettagliAssegni As New DataSet
    ''' <summary>
    ''' These three values are read from DataNow once, when the form instance is built and before
    ''' the constructor body runs. They keep that day, month and year even if the screen stays open
    ''' past midnight.
    ''' </summary>
    Dim giornoCorr As Integer = DataNow.Day
    Dim intMeseCorr As Integer = DataNow.Month
    Dim intAnnoCorr As Integer = DataNow.Year
    ''' <summary>
    ''' Both are Visual Basic Collections and start empty for each instance. Their indexes start at
    ''' 1, and adding an item under a key that is already present throws an ArgumentException.
    ''' </summary>
    Dim CollectionPagSelect As New Collection
    Dim CollectionDocSelect As New Collection
    ''' <summary>
    ''' These strings start as Nothing until assigned.
    ''' </summary>
    Dim strData As String
    Dim sqlVL As String
    ''' <summary>
    ''' intIDCliente starts at 0 and bitAvviaFiltro at False until some code assigns them.
    ''' </summary>
    Dim intIDCliente As Integer
    Dim bitAvviaFiltro As Boolean

    ''' <summary>
    ''' The field initializers above have already run when this body starts, but every control field
    ''' is still Nothing until InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on the explicit Dispose path, because during
        ' finalization the objects they reference may already have been finalized. The field is
        ' Nothing when no component was added to a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the base Form always gets to
        ' release its window handle and its child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
