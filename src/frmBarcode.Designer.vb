Partial Class frmBarcode
    Inherits System.Windows.Forms.Form

    Private zoomPreview As Double = 1.4
    Private dsT As DataTable = New DataTable()
    Private _collectionBArcodeNonStampati As Collection = New Collection()
    Private nomiImgs As List(Of String) = New List(Of String)()
    Private stepRiga As Integer = CP(60)
    Private stepColonna As Integer = CP(70)
    Private scartoX As Integer = CP(15)
    Private scartoY As Integer = CP(10)
    Private maxRigheDoc As Integer = 5
    Private maxColonneDoc As Integer = 3
    Private CustomFormat_Descrizione As StringFormat = New StringFormat()
    Private CustomFormat_Prezzo As StringFormat = New StringFormat()
    Private CustomFormat_CodAcquisto As StringFormat = New StringFormat()
    Private CustomFormat_NomeAzienda As StringFormat = New StringFormat()
    Private printDoc As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
    Private _pagineStampate As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Dispose sostituisce Dispose del form per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label_Taglia As System.Windows.Forms.Label
    Friend WithEvents chkStampa As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents panCodifica As System.Windows.Forms.Panel
    Friend WithEvents panGestEtcCodAcquisto As System.Windows.Forms.Panel
    Friend WithEvents txtPercTrasporto As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkEticConCodAcquisto As System.Windows.Forms.CheckBox
    Friend WithEvents opzStampaIntest As System.Windows.Forms.CheckBox
    Friend WithEvents opzCodAcq As System.Windows.Forms.RadioButton
    Friend WithEvents txtIntestazione As System.Windows.Forms.TextBox
    Friend WithEvents opzStampaBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents opzIntestazAzienda As System.Windows.Forms.RadioButton
    Friend WithEvents opzImgBarcode As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnCloseArt As System.Windows.Forms.Button
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnAnteprima As System.Windows.Forms.Button
    Friend WithEvents btnPrintDialog As System.Windows.Forms.Button
    Friend WithEvents btnElencoEtic As System.Windows.Forms.Button
    Friend WithEvents panListiniEPrezzi As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents panNumeroCopieDaStampare As System.Windows.Forms.Panel
    Friend WithEvents panOpzLabel As System.Windows.Forms.Panel
    Friend WithEvents grp_posizParag As System.Windows.Forms.Panel
    Friend WithEvents PanElementi As System.Windows.Forms.Panel
    Friend WithEvents btnSalvaPosizione As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSalvaPosizParag As System.Windows.Forms.Button
    Friend WithEvents grp_FontCarattere As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnSalvaFontEDimens As System.Windows.Forms.Button
    Friend WithEvents btnApriElencoStampanti As System.Windows.Forms.Button
    Friend WithEvents btnPageSetupDialog As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ImmagineDataGridViewImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents chkFormattaPrzBarcodeDueDecimali As System.Windows.Forms.CheckBox
    Friend WithEvents lblBarcodeSelezionati As System.Windows.Forms.Label
End Class
