Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports Zen.Barcode

Partial Public Class frmBarcode
    Inherits System.Windows.Forms.Form


#Region "DICHIARAZIONE VARIABILI"
    ''' <summary>
    ''' This field is Public, so any code holding the form can read or replace this DataSet
    ''' directly, with no check on what is assigned.
    ''' </summary>
    Public _DSEtichette As DataSet
    ''' <summary>
    ''' It is declared without an As clause, so it is typed Object and every operation on it is
    ''' late-bound at run time.
    ''' </summary>
    Private _ContaElemSelezionati

    Private _strDescrizione As String
    Private _strBArcodeSelezionato As String
    Private _strTaglia As String
    Private _strColore As String
    Private _strCodAcquisto As String
    ''' <summary>
    ''' It is typed Decimal, unlike the String fields around it, so it holds a numeric amount and
    ''' starts at 0 rather than Nothing.
    ''' </summary>
    Private _strPrezzoListinoIvato As Decimal

    ''' <summary>
    ''' These fields are Public and open to outside assignment. If the Date is never set it keeps
    ''' the type's minimum value, and the Integer keeps 0.
    ''' </summary>
    Public _DataFattura As Date
    Public _IDFornitore As String
    Public _intIDDoc As Integer

    ''' <summary>
    ''' Both flags are Public and start as False until other code sets them.
    ''' </summary>
    Public _StampaEtichetteBuono As Boolean
    Public _StampaEtichetteFidelityCard As Boolean
#End Region

#Region "VARIABILI PER LA STAMPA/ANTEPRIMA BARCODE"
    ''' <summary>
    ''' It is declared WithEvents, so handlers bound to this field with a Handles clause move
    ''' automatically. Assigning a new PrintDocument detaches them from the old one and attaches
    ''' them to the new one.
    ''' </summary>
    Private WithEvents prnBarcodeDaStampare As New Drawing.Printing.PrintDocument
    ''' <summary>
    ''' A Font cannot be altered after it is created, so a change of family, size or style needs a
    ''' new instance. Each instance holds a GDI+ handle that Dispose releases.
    ''' </summary>
    Private NuovoFont_Descrizione As Drawing.Font
    Private NuovoFont_Prezzo As Drawing.Font
    Private NuovoFont_CodiceAcquisto As Drawing.Font
    Private NuovoFont_IntestazioneAzienda As Drawing.Font
    ''' <summary>
    ''' These Integer fields start at 0, and the Boolean starts as False. Any position counting has
    ''' to reset them explicitly before it starts again.
    ''' </summary>
    Private rigaDoc As Integer
    Private colonnaDoc As Integer
    Private indiceImg As Integer
    Private nuovaPag As Boolean
    ''' <summary>
    ''' Bitmap implements IDisposable. Replacing this reference without disposing the previous image
    ''' leaves its GDI+ memory held until finalization.
    ''' </summary>
    Private bmpTemp As Drawing.Bitmap
    'x avere dei margini a 0

    ''' <summary>
    ''' ReportPageSettings comes from the Report Viewer library and carries the paper size, margins
    ''' and landscape flag of a report page.
    ''' </summary>
    Private pageSettings As ReportPageSettings
    Private bitStampaInOrizzontale As Boolean
    ''' <summary>
    ''' The page index starts at 0, and the streams list is Nothing until created. Each Stream it
    ''' holds is IDisposable and needs closing once it is no longer read.
    ''' </summary>
    Private m_currentPageIndex As Integer
    Private m_streams As IList(Of Stream)
    ''' <summary>
    ''' These locals of the form start at 0 or Nothing. Decimal keeps money amounts exact, whereas
    ''' Double would round them in binary.
    ''' </summary>
    Dim ValPrezzoIvato As Decimal
    Dim percentRic As Decimal
    Dim ValPrezzoVenditaIvato As Decimal
    Dim strDescrizione As String
    ''' <summary>
    ''' This path field is Public, as is the one below, so callers can set it before the form uses
    ''' it.
    ''' </summary>
    Public strPathFileBarcode As String
#End Region


    ''' <summary>
    ''' These grid columns are declared WithEvents so designer-generated Handles clauses can bind to
    ''' them.
    ''' </summary>
    Friend WithEvents IDBarcodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarcodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoIvatoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImgBarcodeDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public strBLOBFilePath As String
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabImpostazioni As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Both dialogs act on the PrintDocument or settings object assigned to them. Without one,
    ''' PrintDialog.ShowDialog has nothing to configure.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' The paper-size and orientation controls start empty or unchecked until they are filled or
    ''' set on this form.
    ''' </summary>
    Friend WithEvents comboPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents opzOrizzontale As System.Windows.Forms.RadioButton
    Friend WithEvents opzVerticale As System.Windows.Forms.RadioButton
    Friend WithEvents grp_DimensioniPersonalizzate As System.Windows.Forms.GroupBox
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbElencoFont As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDimFont As System.Windows.Forms.ComboBox
    Friend WithEvents opzNormale As System.Windows.Forms.RadioButton
    Friend WithEvents opzGrassetto As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents opzCorsivo As System.Windows.Forms.RadioButton
    Friend WithEvents txtX As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtY As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A PrintPreviewControl renders whatever PrintDocument is assigned to its Document property by
    ''' raising that document's print events, and it scales the pages by its Zoom value.
    ''' </summary>
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblVisStampanteSistema As System.Windows.Forms.Label
    Friend WithEvents lblStampanteEtichettaImpostata As System.Windows.Forms.Label
    Friend WithEvents TabDatiBArcode As System.Windows.Forms.TabPage
    ''' <summary>
    ''' This copy count is entered as free text in a TextBox, so it has to be parsed to a number
    ''' before use.
    ''' </summary>
    Friend WithEvents txtQta As System.Windows.Forms.TextBox
    Friend WithEvents lblNCopieDaStampare As System.Windows.Forms.Label
    Friend WithEvents lblPercIngrandimento As System.Windows.Forms.Label
    ''' <summary>
    ''' These combo boxes hold user choices as items and hold no values until they are filled.
    ''' </summary>
    Friend WithEvents cmbPercIngrBarcode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBarcode As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtIDArticolo As System.Windows.Forms.TextBox
    Friend WithEvents cmbModelloEtichette As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents opzStampaPrezzo As System.Windows.Forms.CheckBox
    Friend WithEvents opzStampaDescrizione As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents txtPrezzoListino As System.Windows.Forms.TextBox
    Friend WithEvents chkStringa As System.Windows.Forms.CheckBox
    Friend WithEvents cmbListino As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPrzListino As System.Windows.Forms.Label
    Friend WithEvents chkCompress As System.Windows.Forms.CheckBox
    Friend WithEvents lblListino As System.Windows.Forms.Label
    Friend WithEvents cmbTipoCodifica As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbZoomPreview As System.Windows.Forms.ComboBox
    Friend WithEvents opzDescrizione As System.Windows.Forms.RadioButton
    Friend WithEvents opzPrezzo As System.Windows.Forms.RadioButton
    Friend WithEvents txtStampanteImostata As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTaglia As System.Windows.Forms.TextBox
    Friend WithEvents Label_Colore As System.Windows.Forms.Label
    Friend WithEvents txtColore As System.Windows.Forms.TextBox
End Class
