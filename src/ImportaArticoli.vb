<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImportaArticoli
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbListino10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmbListino9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cmbListino8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmbListino7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbListino6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbListino5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbListino4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbListino3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbListino2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmbListino1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkAggListini As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PanAnagrafica As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtCercaXNominativo As System.Windows.Forms.TextBox
    Friend WithEvents btnApriDlgAnagrafica As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtIDAnagr As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents chkArrotonda As System.Windows.Forms.CheckBox
    Friend WithEvents cmbMarca As System.Windows.Forms.ComboBox
    Friend WithEvents Marca As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbSottoCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCollezione As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmbUltimoFornitore As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents chkPrzAcqusitoIvato As System.Windows.Forms.CheckBox
    Friend WithEvents chkListiniIvati As System.Windows.Forms.CheckBox
    Friend WithEvents cmbGiacenza As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents btnCerca As Button
    Friend WithEvents btnVisualizzaDati As Button
    Friend WithEvents btnClienti As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnImportaDati As Button
    Friend WithEvents Panel4 As Panel

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic, so this field has the same access as the
    ''' Private fields below; it starts as Nothing.
    ''' </summary>
    Dim strNomeFoglioExcel As String

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string; Len and the &amp; operator treat
    ''' Nothing as empty, while instance calls such as .Trim or .Length throw
    ''' NullReferenceException, so code that reads one of these before it is assigned must allow for
    ''' Nothing.
    ''' </summary>
    Private strCodArticolo As String
    Private strCodFornitore As String
    Private strBarcode As String
    Private strDescrizione As String
    Private strUM As String
    Private strMisure As String
    Private strNote As String
    Private strCategoria As String
    Private strSottoCategoria As String
    Private strCollezione As String
    Private strUltimoFornitore As String
    Private strMarca As String
    Private strUbicazione As String

    ''' <summary>
    ''' Decimal fields start at 0 and, being instance fields rather than locals, keep their last
    ''' assigned value until something reassigns them, so a value that is not reset before reuse
    ''' still holds the previous one.
    ''' </summary>
    Private valPrzFornitoreImp As Decimal
    Private valEcoContributo As Decimal
    Private valAliqIva As Decimal
    Private valSconto1 As Decimal
    Private valSconto2 As Decimal
    Private valSconto3 As Decimal
    ''' <summary>
    ''' These Integer fields start at 0; where 0 is also a meaningful ID or position, the value
    ''' alone cannot show whether the field was ever set.
    ''' </summary>
    Private intIDCategoria As Integer
    Private intIDSottoCategoria As Integer
    Private intIDUbicazione As Integer


    ''' <summary>
    ''' Dim again means Private; both Integers start at 0 like the ID fields above.
    ''' </summary>
    Dim IDCodIVA_ART As Integer
    Dim intIDTipologiaArt As Integer

    Private strCodIva As String
    Private strtipologiaArt As String
    Private valPrezzoFornitoreIvato As Decimal
    Private valGiacenza As Decimal
    ''' <summary>
    ''' The ten price-list values are separate fields rather than an array, so each must be read,
    ''' reset and written by name; supporting another list means adding a field here, a string field
    ''' in the group below, an ncol_ field and a cmbListino control with its label.
    ''' </summary>
    Private valListino1 As Decimal
    Private valListino2 As Decimal
    Private valListino3 As Decimal
    Private valListino4 As Decimal
    Private valListino5 As Decimal
    Private valListino6 As Decimal
    Private valListino7 As Decimal
    Private valListino8 As Decimal
    Private valListino9 As Decimal
    Private valListino10 As Decimal

    'combo box
    Private strcmbListino1 As String
    Private strcmbListino2 As String
    Private strcmbListino3 As String
    Private strcmbListino4 As String
    Private strcmbListino5 As String
    Private strcmbListino6 As String
    Private strcmbListino7 As String
    Private strcmbListino8 As String
    Private strcmbListino9 As String
    Private strcmbListino10 As String

    ''' <summary>
    ''' Each of these strings has a combo box field with a matching name and, like every String
    ''' field here, holds Nothing until assigned.
    ''' </summary>
    Private strCmbCodArticolo As String
    Private strCmbDescrizione As String
    Private strCmbCodFornitore As String
    Private strCmbEcoContributo As String
    Private strCmbMisure As String
    Private strcmbUM As String
    Private strCmbBarcode As String
    Private strcmbUltimoFornitore As String
    Private strcmbGiacenza As String
    Private strCmbCategoria As String
    Private strCmbSottoCategoria As String
    Private strCmbCollezione As String
    Private strCmbMarca As String
    Private strCmbPrzFornitoreImp As String
    Private strCmbSconto1 As String
    Private strCmbSconto2 As String
    Private strCmbSconto3 As String
    Private strCmbNote As String
    Private strCmbAliqIva As String
    Private strCmbCodiciIva As String
    Private strCmbUbicazione As String
    Private strCmbTipologiaArt As String

    'codici contropartite
    Private strcmbCodContropartitaVen As String
    ''' <summary>
    ''' The purchase field uses the prefix strCmb and the sales field above uses strcmb; Visual
    ''' Basic identifiers ignore case, so two fields that differ only in case would name the same
    ''' member and fail to compile, and any new field must differ by more than case.
    ''' </summary>
    Private strCmbCodContropartitaAcq As String
    Private strCodContropAcq As String
    Private strCodContropVen As String
    ''' <summary>
    ''' The explicit False only restates the Boolean default; every new form instance starts with
    ''' this flag cleared.
    ''' </summary>
    Private bitAggiornaDati As Boolean = False


    ''' <summary>
    ''' One Integer per mappable value, all starting at 0; their names do not always follow the
    ''' control names (ncol_CodIva beside cmbCodiciIva, ncol_IDTipologiaArt beside cmbTipologiaArt,
    ''' ncol_UbicazioneInMag beside cmbUbicazione), so search by both when tracing one value.
    ''' </summary>
    Private ncol_CodArticolo As Integer
    Private ncol_CodFornitore As Integer
    Private ncol_Barcode As Integer
    Private ncol_Descrizione As Integer
    Private ncol_UM As Integer
    Private ncol_EcoContributo As Integer
    Private ncol_Misure As Integer
    Private ncol_Note As Integer
    Private ncol_PrzFornitoreImp As Integer
    Private ncol_PrzFornitoreIvato As Integer
    Private ncol_Sconto1 As Integer
    Private ncol_Sconto2 As Integer
    Private ncol_Sconto3 As Integer
    Private ncol_AliqIva As Integer
    Private ncol_CodIva As Integer
    Private ncol_categoria As Integer
    Private ncol_sottocategoria As Integer
    Private ncol_collezione As Integer
    Private ncol_marca As Integer
    Private ncol_ultimofornitore As Integer
    Private ncol_CodContropartitaA As Integer
    Private ncol_CodContropartitaV As Integer
    Private ncol_IDTipologiaArt As Integer
    Private ncol_UbicazioneInMag As Integer
    Private ncol_Giacenza As Integer
    ''' <summary>
    ''' The ten price-list positions mirror valListino1 to valListino10 and cmbListino1 to
    ''' cmbListino10 one for one, so a change to one list's handling has to be repeated for each of
    ''' the ten.
    ''' </summary>
    Private ncol_Listino1 As Integer
    Private ncol_Listino2 As Integer
    Private ncol_Listino3 As Integer
    Private ncol_Listino4 As Integer
    Private ncol_Listino5 As Integer
    Private ncol_Listino6 As Integer
    Private ncol_Listino7 As Integer
    Private ncol_Listino8 As Integer
    Private ncol_Listino9 As Integer
    Private ncol_Listino10 As Integer

    ''' <summary>
    ''' Any code added to the constructor that uses a control belongs after InitializeComponent, the
    ''' call the Windows Forms designer pattern uses to create the controls and assign the
    ''' WithEvents fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form sovrascrive il metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when disposing the component container throws,
        ' so the form's handle and child controls are still released.
        Try
            ' disposing is True only for an explicit Dispose call, not from the finalizer, and
            ' other managed objects should be touched only then; components stays Nothing when
            ' nothing was ever added to a container, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it.
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets Form release its window handle and dispose its child
            ' controls by the same rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
