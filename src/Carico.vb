Imports System.Data.OleDb
Imports System.Math
Imports ClosedXML.Excel
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Carico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared with Dim at class level, so both strings are private to the form and start as
    ''' Nothing, not as an empty string, until something assigns them.
    ''' </summary>
    Dim scegli, ScegliCodArtBarcode As String
    ''VARIABILI UTILIZZATE PER L'APERTURA DI UN CARICO DAL REGISTRO DEGL L'OPERAZIONI
    Dim intNumeroRegistro As Integer, intIDMagazzino As Integer, intIDArticolo As Integer, intIDTipologiaArt As Integer
    ''' <summary>Size scheme of the shown article (ARTICOLI.IDTaglia): its size and colour movements carry it.</summary>
    Dim intIDTaglia As Integer
    ''' <summary>
    ''' Both flags are private to the form and start as False until something assigns them.
    ''' </summary>
    Private _Serv_Backup_Active As Boolean
    Private _colBack As Boolean

    ''' <summary>
    ''' InitializeComponent creates the controls and stores them in the fields below. Until it has
    ''' run, every one of those fields is Nothing, so no control may be touched earlier in this
    ''' constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not during finalization, so managed
        ' components are released only in that case. The Nothing check keeps an empty container
        ' from raising a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in every case, so the base Form still disposes its child controls and releases
        ' its window handle even when there is no container to dispose.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A MaskedTextBox can hold partly filled input, so its Text may look like a date yet fail to
    ''' parse. Check MaskCompleted or parse defensively before converting it to a DateTime.
    ''' </summary>
    Friend WithEvents txtDataScadenza As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLottoSeriale As System.Windows.Forms.TextBox
    Friend WithEvents lblNumSerLotto As System.Windows.Forms.Label
    Friend WithEvents txtPrz4Dec As System.Windows.Forms.TextBox
    Friend WithEvents cmbCodiceIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dteDataProd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataProdLotto As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents panSelezionaArticolo As System.Windows.Forms.Panel
    Friend WithEvents btnRegistro As System.Windows.Forms.Button
    Friend WithEvents btnMagazzino As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnApriElencoSerialiLotti As System.Windows.Forms.Button
    Friend WithEvents btnDescIVA As System.Windows.Forms.Button
    Friend WithEvents Panelpulsanti As System.Windows.Forms.Panel
    Friend WithEvents btnCarica As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnApriDlgArticolo As System.Windows.Forms.Button
    Friend WithEvents txtDescrArticolo As System.Windows.Forms.TextBox
    Friend WithEvents btnRicercaArt As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnApriDlgAnagrafica As System.Windows.Forms.Button
    Friend WithEvents txtFornitore As System.Windows.Forms.TextBox
    Friend WithEvents btnFornitore As System.Windows.Forms.Button
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnColori As System.Windows.Forms.Button
    Friend WithEvents cmbColori As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmbTaglie As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Visible or Enabled on a panel applies to every control placed inside it, so a whole
    ''' group of inputs can be shown, hidden or locked with one assignment.
    ''' </summary>
    Friend WithEvents panVarianti As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like panVarianti, this panel turns everything inside it on or off together. Controls moved
    ''' outside it in the designer no longer follow its Visible or Enabled state.
    ''' </summary>
    Friend WithEvents panLottiESeriali As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label32 As Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label15 As Label
    ''' <summary>
    ''' This is a TextBox, so the quantity it shows is text only. Reading it back as a number needs
    ''' the same conversion and empty-value handling as txtQtà.
    ''' </summary>
    Friend WithEvents txtQtàDisponibile As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label38 As Label
End Class
