<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The three sets of LinkLabel, TextBox, Button and Label with suffixes 3, 2 and 1 have the
    ''' same shape field for field. Any handler written against one set has a direct counterpart in
    ''' each of the other two.
    ''' </summary>
    Friend WithEvents del_Libero3 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnLibero3 As System.Windows.Forms.Button
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents del_Libero2 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnLibero2 As System.Windows.Forms.Button
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents del_Libero1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnLibero1 As System.Windows.Forms.Button
    Friend WithEvents Label134 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolTip is an extender: text is attached to each control with SetToolTip, and this single
    ''' instance serves every control on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnAnteprimaStampa As System.Windows.Forms.Button
    Friend WithEvents btnApriDlgConti As System.Windows.Forms.Button
    Friend WithEvents btnApriElenco As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' An Integer field starts at 0. Until it is assigned, an unset supplier and a supplier ID of 0
    ''' look the same.
    ''' </summary>
    Dim intIDFornitore As Integer
    ''' <summary>
    ''' This is the only Public field, so any caller holding the form can write it. It starts as
    ''' Nothing. In Visual Basic, comparing it with "" using = treats Nothing as equal to the empty
    ''' string, but calling a member such as Length on it throws NullReferenceException.
    ''' </summary>
    Public _ChooseAggRate As String
    ''' <summary>
    ''' Class-level Boolean flags start as False for each new instance of the form and belong to
    ''' that instance only.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    ''' <summary>
    ''' The document type, invoice ID and document year all start at 0 until assigned.
    ''' </summary>
    Dim intTipoDocumento As Integer
    Dim strDescrPagamento As String
    ''' <summary>
    ''' Decimal stores base-10 values exactly, so money totals do not drift the way Double does. For
    ''' example, 0.1D + 0.2D gives exactly 0.3, while 0.1 + 0.2 as Double gives 0.30000000000000004.
    ''' Decimal arithmetic that overflows throws OverflowException instead of wrapping.
    ''' </summary>
    Dim valImportoSaldato As Decimal
    Dim valImportoDaSaldare As Decimal
    Dim ValTotaleIvato As Decimal

    ''' <summary>
    ''' This value is held as a String rather than a typed value, and it starts as Nothing. The
    ''' Decimal total that follows starts at 0.
    ''' </summary>
    Dim UltimaRataSaldata As String
    Dim TotImpRateSaldate As Decimal

    '--------------------------------------------------
    Dim strDescrizioneDoc As String
    ''' <summary>
    ''' These nullable dates have HasValue False until a date is stored. The non-nullable
    ''' DataDocumento above instead defaults to Date.MinValue. In Visual Basic, an = comparison with
    ''' a Nothing operand yields Nothing, and an If treats that as False. For example, with
    ''' _dataRegistrazioneOriginale unset, If _dataRegistrazioneOriginale = dteDataRegDoc.Value
    ''' skips its branch, so use HasValue or Nullable.Equals when "no original date" must be told
    ''' apart from "different date".
    ''' </summary>
    Dim _dataRegistrazioneOriginale As Date?
    '--------------------------------------------------

    Dim strRagSoc As String
    ''' <summary>
    ''' The address strings start as Nothing. The &amp; operator treats Nothing as empty text, so
    ''' strCAP &amp; " " &amp; strCitta with both fields unset yields a single space, while calling
    ''' a method such as Trim on an unset field throws NullReferenceException.
    ''' </summary>
    Dim strRagSoc2 As String
    Dim strIndirizzo As String
    Dim strCitta As String
    Dim strProvincia As String
    Dim strCAP As String
    Dim strNazione As String
    Dim strPiva As String
    Dim strCF As String
    ''' <summary>
    ''' This second set of address fields, with suffix 2, mirrors the first set field for field and
    ''' also starts as Nothing.
    ''' </summary>
    Dim strIndirizzo2 As String
    Dim strCitta2 As String
    Dim strProvincia2 As String
    Dim strCAP2 As String
    Dim strNazione2 As String
    ''' <summary>
    ''' The ID starts at 0, the same value an Integer holds when never assigned.
    ''' </summary>
    Dim intIDDestPredefinita As Integer

    'Variabili della griglia
    ''' <summary>
    ''' These integers hold grid column positions and start at 0, which is a valid index for the
    ''' first column. Reading one before it has been assigned silently addresses column 0 instead of
    ''' failing. DataGridViewColumn.Index is the position in the Columns collection: it stays the
    ''' same when the user drags columns into a new display order, which changes only DisplayIndex,
    ''' but it shifts when columns are inserted or removed ahead of it.
    ''' </summary>
    Dim ncol_IDCentroDiCosto As Integer
    Dim nCol_Importo4Dec As Integer
    Dim ncol_Importo As Integer

End Class
