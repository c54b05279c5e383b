Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports System.Security.Cryptography
Imports System.Xml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form is always disposed, even if disposing the
        ' component container throws; the container is released only on an explicit Dispose, not
        ' during finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanBottom As System.Windows.Forms.Panel
    Friend WithEvents ErrCodReg As System.Windows.Forms.ErrorProvider
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents lnk_ApriCartellaFileXML As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanTop As System.Windows.Forms.Panel
    ''' <summary>
    ''' A BackgroundWorker raises ProgressChanged and RunWorkerCompleted on the thread that started
    ''' it, so handlers for those events can update the progress bar and labels directly.
    ''' </summary>
    Friend WithEvents BackGroundWorkerFatt As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkFIleOttimizzato As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatoInvioFile As CheckBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPageMultiplo As TabPage
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblGenerazioneInCorso As Label
    Friend WithEvents lblAvanzamento As Label
    Friend WithEvents lblCompletato As Label
    Friend WithEvents TabPageSingola As TabPage
    Friend WithEvents txtNomeFIleXML As TextBox
    Friend WithEvents txtNumProgressivoFIle As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents btnAssociaNatura As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnCartellaXML As Button
    Friend WithEvents btnImpostazioni As Button
    Friend WithEvents btnApriPaginaServizio As Button
    Friend WithEvents btnSalvaEInviaAServizio As Button
    Friend WithEvents btnSalvaFileXML As Button
    Friend WithEvents lblTipoSrvAttivo As Label
    Friend WithEvents lblGenFileGarveRio As Label
    Friend WithEvents chkFileOttimizzatoPerZenvobex As CheckBox
    Friend WithEvents btnSaveFileXmlPerZenvobex As Button
    Friend WithEvents btnPathFIleXmlZenvoBex As Button

    ''' <summary>
    ''' Field initializers run before the constructor body, so GetServiceWeb is called before
    ''' InitializeComponent creates any control. Because the field is typed Object, calls on it are
    ''' late-bound and resolved only at run time.
    ''' </summary>
    Dim myServiceWeb As Object = GetServiceWeb()
    Private _fileXmlOttimizzatoZenvobex as Boolean

    ''' <summary>
    ''' Microsoft.VisualBasic.Collection is indexed from 1, so code that walks the selected
    ''' documents by position must run from 1 to Count, not from 0.
    ''' </summary>
    Public CollectionDocSelect As New Collection
    ''' <summary>
    ''' Starts at 0 until code sets it.
    ''' </summary>
    Private contaRecordInCOllection as integer
#Region "Variabili Private Modulo"
    ''' <summary>
    ''' Public and False by default, so a caller can switch it on before the form generates
    ''' anything.
    ''' </summary>
    Public _SalvaXMLDaDocConPrzIvati As Boolean
    ''' <summary>
    ''' Created together with the form, so it is never Nothing. Every document processed by this
    ''' instance shares the same object.
    ''' </summary>
    Public clFatt As New ClDatiDocumento 'dati generali fattura
    Public cl As New SqlServerDatabase
    ''' <summary>
    ''' Both start at 0 and stay there until a caller or the form assigns them.
    ''' </summary>
    Public intIDDocumento, intTipoDoc As Integer
    Dim intIDnumProgressivo As Integer
    Dim strNomeFileXML As String
    'Variabili dati generali
    Private _TipoDoc As String
    Private _CausaleFatturaPA As String
    Private _CondizioniPagamento As String
    Private _EsigibilitàIVA As String
    'Dati ritenuta.
    Private _CausalePagamRitenuta As String
    Private _TipoRitenuta As String
    'Dati servizio xml.
    Private _FormatoTrasmissione As String
    Private _CodiceValuta As String
    Private _BolloVirtuale As String
    Private _CodRifAmministrativoCedente As String
    ''' <summary>
    ''' As a Decimal, the stamp amount holds exact cents with no rounding drift, and it is 0 until
    ''' assigned.
    ''' </summary>
    Private _ImportoBollo As Decimal
    Private _CodificaTipoDiPagamento As String
    ''' <summary>
    ''' Invia la fattura al webservices.
    ''' </summary>
    ''' <remarks></remarks>
    Private _InviaWebServices As Boolean
    Private _returnCodeError As String
    Private _bitAssociaNaturaAdAliquotaZero As Boolean
    ''' <summary>
    ''' Starts False. The path and signature fields below begin as empty strings, so they can be
    ''' compared or concatenated before any report is made.
    ''' </summary>
    Private _reportPrezziZeroCreatoPreventivamente As Boolean
    Private _percorsoReportPrezziZeroPreventivo As String = ""
    Private _firmaReportPrezziZeroPreventivo As String = ""

    ''' <summary>
    ''' ReadOnly fixes only the reference: entries can still be added or cleared, but the list
    ''' itself can never be swapped for a different one.
    ''' </summary>
    Private ReadOnly _documentiConPrezzoZero As New List(Of DocumentoPrezzoZero)
#End Region

    ''' <summary>
    ''' Controls are Nothing until InitializeComponent returns, so any setup that touches them must
    ''' follow that call.
    ''' </summary>
    Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungi le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
    End Sub
End Class
