Imports System.Data.OleDb
Imports System.Collections.ObjectModel
Imports System.Convert

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataDocIncluso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDClienteDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDFornitoreInc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A button column named for deletion; as with the other button columns, its clicks surface
    ''' through the owning grid's CellContentClick.
    ''' </summary>
    Friend WithEvents Elimina As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnInsAllegato As System.Windows.Forms.Button
    Friend WithEvents btnDelAllegato As System.Windows.Forms.Button
    Friend WithEvents btnApriAllegato As System.Windows.Forms.Button
    Friend WithEvents btnVIsPercorso As System.Windows.Forms.Button
    Friend WithEvents btnAcquisisci As System.Windows.Forms.Button
    Friend WithEvents del_Libero3 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtLibero3 As System.Windows.Forms.TextBox
    Friend WithEvents btnLibero3 As System.Windows.Forms.Button
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents del_Libero2 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtLibero2 As System.Windows.Forms.TextBox
    Friend WithEvents btnLibero2 As System.Windows.Forms.Button
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents del_Libero1 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtLibero1 As System.Windows.Forms.TextBox
    Friend WithEvents btnLibero1 As System.Windows.Forms.Button
    Friend WithEvents Label134 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component serves many controls: each gets its own text through SetToolTip, and
    ''' the same component shows whichever applies under the mouse.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnAnteprimaStampa As System.Windows.Forms.Button
    Friend WithEvents txtIDConto As System.Windows.Forms.TextBox
    Friend WithEvents btnApriDlgConti As System.Windows.Forms.Button
    Friend WithEvents btnApriElenco As System.Windows.Forms.Button
    Friend WithEvents txtDescrizioneConto As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the Private fields below; an
    ''' Integer field starts at 0 until assigned.
    ''' </summary>
    Dim intIDFornitore As Integer
    ''' <summary>
    ''' The only Public field here, so code outside this form can read and set it directly; being a
    ''' String, it starts as Nothing rather than an empty string.
    ''' </summary>
    Public _ChooseAggRate As String
    ''' <summary>
    ''' Boolean fields start as False, so both flags read as not set until some method changes them.
    ''' </summary>
    Private Registra As Boolean
    Private CampiOK As Boolean
    ''' <summary>
    ''' These Integer fields start at 0, so a 0 here cannot be told apart from a value that was
    ''' never assigned.
    ''' </summary>
    Private intTipoDocumento As Integer
    Private intIDFattura As Integer
    Private intAnnoDocumento As Integer
    Private strDescrPagamento As String
    ''' <summary>
    ''' Amounts are Decimal so that sums stay exact in base ten; for example 0.1D + 0.2D equals 0.3D
    ''' exactly, where Double addition would leave a tiny remainder and break equality checks
    ''' between totals.
    ''' </summary>
    Private valImportoSaldato As Decimal
    Private valImportoDaSaldare As Decimal
    Private ValTotaleIvato As Decimal
    ''' <summary>
    ''' Declared but not created here, so it stays Nothing until code assigns a new instance;
    ''' calling Add or Count on it before that throws NullReferenceException.
    ''' </summary>
    Private ScadenzePagamenti As Collection
    ''' <summary>
    ''' A String field starts as Nothing; String.IsNullOrEmpty treats Nothing and an empty string
    ''' alike, while calling an instance method on Nothing throws.
    ''' </summary>
    Private UltimaRataSaldata As String
    ''' <summary>
    ''' Another Decimal running amount; it starts at 0, so a sum built by adding to it begins from
    ''' zero without any explicit reset on first use.
    ''' </summary>
    Private TotImpRateSaldate As Decimal
    ''' <summary>
    ''' A Date field can never be empty; until assigned it holds Date.MinValue, which a comparison
    ''' against a real date always reports as earlier.
    ''' </summary>
    Private DataDocumento As Date
    Private strDescrizioneDoc As String
    ''' <summary>
    ''' Nullable dates, so Nothing can mean no value recorded, distinct from every real date;
    ''' reading Value while HasValue is False throws InvalidOperationException, so HasValue must be
    ''' checked first.
    ''' </summary>
    Private _dataRegistrazioneOriginale As Date?
    Private _dataDocumentoFornitoreOriginale As Date?

    ''' <summary>
    ''' Address strings for one party; like all String fields they start as Nothing, so
    ''' concatenating them with &amp; gives an empty piece rather than failing, while calling Trim
    ''' or Length on one still Nothing throws.
    ''' </summary>
    Private strRagSoc As String
    Private strRagSoc2 As String
    Private strIndirizzo As String
    Private strCitta As String
    Private strProvincia As String
    Private strCAP As String
    Private strNazione As String
    Private strPiva As String
    Private strCF As String

    ''' <summary>
    ''' A second set of address strings parallel to the first, without the name and tax fields; each
    ''' starts as Nothing in the same way.
    ''' </summary>
    Private strIndirizzo2 As String
    Private strCitta2 As String
    Private strProvincia2 As String
    Private strCAP2 As String
    Private strNazione2 As String

    ''' <summary>
    ''' An Integer identifier that starts at 0, so 0 is what code sees when no value has been
    ''' assigned.
    ''' </summary>
    Private intIDDestPredefinita As Integer

    ''' <summary>
    ''' Column index fields for the details grid; each is 0 until assigned, and 0 is itself a valid
    ''' index, so reading one before it is set addresses the first column instead of failing.
    ''' </summary>
    Private nCol_CalcRitAcconto As Integer
    Private nCol_AliquotaIVA As Integer
    Private nCol_IDCodIva As Integer
    Private nCol_IDTipoConto As Integer
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so the mixed ncol and nCol prefixes are only
    ''' spelling; a new field named nCol_TipoConto would clash with this one.
    ''' </summary>
    Private ncol_TipoConto As Integer
    Private nCol_Importo4Dec As Integer
    ''' <summary>
    ''' Same case-insensitivity applies here: ncol_Importo and nCol_Importo4Dec are distinct only
    ''' because the rest of the name differs, not because of the prefix casing.
    ''' </summary>
    Private ncol_Importo As Integer

End Class
