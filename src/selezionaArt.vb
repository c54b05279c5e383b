<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class selezionaArt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnElimina As System.Windows.Forms.Button
    ''' <summary>
    ''' A button acts as the form's Escape or Enter key target only when the form's CancelButton or
    ''' AcceptButton property points to it; declaring the field does neither.
    ''' </summary>
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtQtaDaCar As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanPulsanti As System.Windows.Forms.Panel
    Friend WithEvents IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The only check box column among these grid columns: with ThreeState off its cells hold
    ''' Boolean values, while all other columns except the link column below hold text cells.
    ''' </summary>
    Friend WithEvents _seleziona As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colDataUltimoCarico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArtSostituito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells in a text box column hold whatever object is assigned to them, so a number typed by
    ''' the user arrives as a String unless the column's ValueType says otherwise.
    ''' </summary>
    Friend WithEvents _Qtà As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _PrzImp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _PrzIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Sc1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Sc2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Sc3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCodiceIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitoreIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoListino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoListinoIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostoMedio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtàDisponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtàImpegnata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qtaminima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QtàOrdinata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents selezionato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UltimoFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicking a cell of a DataGridViewLinkColumn raises the grid's CellContentClick event rather
    ''' than an event on the column, so a handler for these links belongs on dgArticolo.
    ''' </summary>
    Friend WithEvents Dettagli As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents cmbMarca As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A ContextMenuStrip appears only for controls whose ContextMenuStrip property points to it;
    ''' each menu item field raises its own Click event when chosen.
    ''' </summary>
    Friend WithEvents MnuUltimoFocus As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ImpostaComeUltimoFocusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncollaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' CheckedChanged fires on every change of Checked, including changes made in code, so setting
    ''' this box's state in code also runs any handler attached to that event.
    ''' </summary>
    Friend WithEvents chkFiltraInTempoReale As System.Windows.Forms.CheckBox
    Friend WithEvents lblInvioPerRicercaCodArt As System.Windows.Forms.Label
    Friend WithEvents lblInvioPerRicercaDescr As System.Windows.Forms.Label

    ''' <summary>
    ''' Boolean fields from here on start as False, Integer fields as 0 and the Single as 0 until
    ''' code assigns them; none of them is initialized in its declaration.
    ''' </summary>
    Private drag As Boolean
    Private ProdAssemblato As Boolean
    Private ProdottoVendutoSfuso As Boolean
    Private CodArtEsistente As Boolean
    Private BarcodeEsistente As Boolean
    Private bitVisPrzIvati As Boolean
    ''' <summary>
    ''' Integer is a 32-bit signed type, so these fields range from -2147483648 to 2147483647, and
    ''' adding 1 to the maximum raises an OverflowException in Visual Basic unless overflow checks
    ''' are turned off.
    ''' </summary>
    Private numriga As Integer
    Private NumArticoli As Integer
    Private intTipoDocAttivo As Integer
    Private intIDMagazzino As Integer
    Private intIDArticolo As Integer
    Private intIDListino As Integer
    Private intIDcategoria As Integer
    ''' <summary>
    ''' Single keeps about seven significant digits: 16777217 assigned here is stored as 16777216,
    ''' so quantities with many digits or many decimals lose precision once held in this field.
    ''' </summary>
    Private QtàArticolo As Single
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string; the Visual Basic = operator treats
    ''' Nothing as equal to an empty string, but calling a method such as Length on a field still
    ''' holding Nothing throws a NullReferenceException.
    ''' </summary>
    Private frmNomeFormAttivo As String
    Private VoceSelezionata As Boolean
    Private bitAvviaFiltro As Boolean
    Private strCodHD As String
    ''' <summary>
    ''' These seven String fields are private and, like the other strings here, start as Nothing
    ''' until code assigns them.
    ''' </summary>
    Private Col_seleziona As String
    Private Col_InsQtà As String
    Private Col_InsPrzImp As String
    Private Col_InsPrzIvato As String
    Private Col_InsSc1 As String
    Private Col_InsSc2 As String
    Private Col_InsSc3 As String
    ''' <summary>
    ''' Like the other private strings, this one holds Nothing until assigned, so code reading it
    ''' before any assignment must allow for Nothing.
    ''' </summary>
    Private strUltimoFocus As String
    Private strOpzPredefinitoFiltro As String

    ''' <summary>
    ''' Unlike the Private fields above, these two are Public, so any code holding a reference to
    ''' the form can read or set them, for example before the dialog is shown; the String starts as
    ''' Nothing and the Integer as 0.
    ''' </summary>
    Public strTop50 As String
    Public valintIDAnagraficaINdoc As Integer
    ''' <summary>
    ''' Private Boolean that starts as False and sits apart from the earlier private state block,
    ''' after the public fields.
    ''' </summary>
    Private bitAvviSpostamentoColonne As Boolean

End Class
