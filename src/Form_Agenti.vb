<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Agenti
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A disabled Button raises no Click event, so keeping a navigation button disabled at the
    ''' first or last position stops its handler from running there at all.
    ''' </summary>
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox.TextChanged fires for every assignment to Text by code as well as for typing.
    ''' Setting Text from a handler that listens to the same box therefore re-enters that
    ''' handler.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnSelElenco As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnCategProvv As System.Windows.Forms.Button
    Friend WithEvents btnApriDettCondizioni As System.Windows.Forms.Button
    Friend WithEvents Label115 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the last control field; every control declared above exists as a field of the
    ''' form even while its TabPage is not shown.
    ''' </summary>
    Friend WithEvents btnAggiungiAlDoc As System.Windows.Forms.Button

    ''' <summary>
    ''' A CurrencyManager keeps one Position over a bound list and clamps assignments to the
    ''' valid range: with 5 rows, setting Position to 7 leaves it at 4 and setting it to -2
    ''' leaves it at 0. With an empty list Position is -1. The field is Nothing until assigned,
    ''' so reading Position before assignment throws NullReferenceException.
    ''' </summary>
    Dim cm As CurrencyManager
    ''' <summary>
    ''' Both flags start as False when the form is created and keep whatever value the last
    ''' method set, so a check that reads them sees the result of the most recent call that
    ''' assigned them.
    ''' </summary>
    Dim campiOK As Boolean
    Dim Registra As Boolean
    ''' <summary>
    ''' Starts at 0 and keeps its last assigned value across calls.
    ''' </summary>
    Dim intIDTipoContatto As Integer
    ''' <summary>
    ''' A String field starts as Nothing. VB's &amp; operator treats Nothing as an empty string,
    ''' so "a" &amp; sqlVL gives "a", while calling an instance method such as Trim on it before
    ''' assignment throws NullReferenceException.
    ''' </summary>
    Dim sqlVL As String

    ''' <summary>
    ''' Decimal keeps base-10 values exactly, so 0.1D + 0.2D equals 0.3D, whereas the same sum
    ''' in Double does not. Each of these totals starts at 0 and keeps its value between calls,
    ''' so a sum built into it carries over unless it is set back to 0 first.
    ''' </summary>
    Dim valTotFatture As Decimal
    Dim ValTotFattureIvato As Decimal
    Dim valImportoSaldatoIvato As Decimal
    Dim valImportoDaSaldareIvato As Decimal
    ''' <summary>
    ''' Integer fields start at 0.
    ''' </summary>
    Dim intElencoProvv As Integer
    Dim intIDAgente As Integer
    Dim CodAgenteEsistente As Boolean
    ''' <summary>
    ''' Starts at 0 like every Integer field.
    ''' </summary>
    Dim IDCodIVA_Anagr As Integer
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim bitIVASelezionata As Boolean
    ''' <summary>
    ''' Starts as Nothing; the = operator in VB treats Nothing and "" as equal, while
    ''' String.Equals does not.
    ''' </summary>
    Dim strDescrIVASelezionata As String

End Class
