Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_RiepilogoSaldo
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the call comes from the finalizer, and other managed objects
            ' may already be gone by then, so the container is only touched on an explicit Dispose
            ' or Close; components stays Nothing when the designer registered nothing in it, hence
            ' the null check.
            If disposing AndAlso components IsNot Nothing Then
                ' Releases the non-visual components held in the designer container; the controls
                ' placed on the form are released separately by the base class call below.
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form always releases its window handle and child
            ' controls, even if disposing the container above throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents opzPagInEntrata As System.Windows.Forms.RadioButton
    Friend WithEvents lblTotaleImportoDoc As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotaleResiduo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTotImportoDocDare As System.Windows.Forms.Label
    Friend WithEvents lblTotSaldatoDare As System.Windows.Forms.Label
    Friend WithEvents lblTotResiduoDare As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTotImportoDocAvere As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblTotSaldatoAvere As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTotResiduoAvere As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents opzRaggrPerNome As System.Windows.Forms.RadioButton
    Friend WithEvents opzNessunRaggr As System.Windows.Forms.RadioButton
    Friend WithEvents panCategorieNOminativo As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PanInfoSelezionati As System.Windows.Forms.Panel
    Friend WithEvents lblTotResiduo As System.Windows.Forms.Label
    Friend WithEvents lblTotDare As System.Windows.Forms.Label
    Friend WithEvents lblTotAvere As System.Windows.Forms.Label
    Friend WithEvents lblToTSaldato As System.Windows.Forms.Label
    Friend WithEvents lblTotDocumento As System.Windows.Forms.Label
    Friend WithEvents lblTotDocSel As System.Windows.Forms.Label
    Friend WithEvents TextAndImageColumn1 As TextAndImageColumn
    Friend WithEvents col_IDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_RagSociale_Nominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DescrizioneDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Numerazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NettoAPagare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TotaleSaldato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotAvere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotDare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TotaleSaldoResiduo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A checkbox edit reaches the cell's Value only when the cell leaves edit mode or CommitEdit
    ''' is called, so code reading this column during a click can still see the previous value.
    ''' </summary>
    Friend WithEvents col_Pagato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataSaldoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Button columns raise no click event of their own; a click arrives through the grid's
    ''' CellClick or CellContentClick events, and the handler tells the columns apart by the event's
    ''' ColumnIndex.
    ''' </summary>
    Friend WithEvents col_DettPagamenti As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_StatoPagamento As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grp_FIltraPeriodo As System.Windows.Forms.Panel
    Friend WithEvents grp_FiltraNominativo As System.Windows.Forms.Panel
    Friend WithEvents grp_StatoPagamento As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents grp_Numerazione As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnStampaDettagli As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnStampaSaldoResiduo As System.Windows.Forms.Button
    Friend WithEvents btnSaldaDocumenti As System.Windows.Forms.Button
    Friend WithEvents btnStampaElenco As System.Windows.Forms.Button

	''' <summary>
	''' Windows Forms controls may only be read or changed on the thread that created them, so any
	''' work run on this thread has to pass label or grid updates back through Invoke or
	''' BeginInvoke.
	''' </summary>
	Private thVisTotSelez As Threading.Thread
	''' <summary>
	''' Has no initializer, so it holds Nothing until some code assigns a DataSet; reading its
	''' tables before that throws NullReferenceException.
	''' </summary>
	Private DSFiltraRiepilogoSaldoPagamenti As DataSet
	''' <summary>
	''' Like the field above, it starts as Nothing and must be assigned before any of its tables are
	''' read.
	''' </summary>
	Private DSRaggruppaPagamenti As DataSet
	''' <summary>
	''' Public so the code that creates the form can set it from outside; if nobody does, it keeps
	''' the Integer default of 0.
	''' </summary>
	Public intIDTipoContatto As Integer
	''' <summary>
	''' Starts as False because Boolean fields default to False; nothing in this class changes it.
	''' </summary>
	Private bitAvviaFiltro As Boolean
	''' <summary>
	''' A Microsoft.VisualBasic.Collection indexes from 1, not 0, and Add with a key that is already
	''' present throws ArgumentException; the field initializer runs when the form is built, so it
	''' is never Nothing unless some code assigns it.
	''' </summary>
	Private CollectionPagSelect As New Collection
	''' <summary>
	''' Starts as Nothing, not as an empty string, until the creating code assigns it, so string
	''' methods called on it before then throw.
	''' </summary>
	Public OwnerName As String

    ''' <summary>
    ''' The initializer of CollectionPagSelect has already run by the time this body starts;
    ''' InitializeComponent then creates the controls and hooks up the WithEvents handlers, so no
    ''' control field may be used before this call returns, because until then each of them is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
