<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PrimaNotaContabile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer pattern puts components that are not controls into this container, so disposing
    ''' the container disposes all of them together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtCercaXNominativo As TextBox
    Friend WithEvents mnu_DatiPagamento As LinkLabel
    Friend WithEvents mnu_TipoConto As LinkLabel
    Friend WithEvents pan_ExpDatev As Panel
    Friend WithEvents mnu_ExpDatex As LinkLabel
    Friend WithEvents opzVisEsportati As CheckBox
    Friend WithEvents visNonEsportati As CheckBox
    Friend WithEvents lnkreimpostaesportatoANo As LinkLabel
    Friend WithEvents panPeriodo As Panel
    ''' <summary>
    ''' These RadioButtons are mutually exclusive only with siblings that share the same parent
    ''' container, not across panels.
    ''' </summary>
    Friend WithEvents opzGiornoCorr As RadioButton
    Friend WithEvents cmbAnno1 As ComboBox
    Friend WithEvents panDateRicerca As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label16 As Label
    ''' <summary>
    ''' DateTimePicker.Value always carries a time of day, even when only the date is shown. An end
    ''' date of 31 March picked at 10:00 therefore lies before an entry at 15:00 that same day,
    ''' unless the .Date part is taken.
    ''' </summary>
    Friend WithEvents dteDataFine As DateTimePicker
    Friend WithEvents dteDataInizio As DateTimePicker
    Friend WithEvents opzAdOggi As RadioButton
    Friend WithEvents opzDate As RadioButton
    Friend WithEvents opzMeseCorrente As RadioButton
    Friend WithEvents opzAnno As RadioButton
    Friend WithEvents Label22 As Label
    ''' <summary>
    ''' Power Packs shapes are not controls. A LineShape must live inside a ShapeContainer, and it
    ''' is the ShapeContainer that is placed on the form as a control.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents pan_DatiBanca As Panel
    Friend WithEvents mnu_DatiBanca As LinkLabel
    Friend WithEvents pan_Ordinamento As Panel
    Friend WithEvents btnApriNominativi As Button
    Friend WithEvents PanInfoSelezionati As Panel
    Friend WithEvents selSaldoTotale As Label
    Friend WithEvents selTotUscite As Label
    Friend WithEvents selTotEntrate As Label
    Friend WithEvents lblNRigheSel As Label
    Friend WithEvents pan_TipoMovimento As Panel
    Friend WithEvents mnu_TipoMovimento As LinkLabel
    Friend WithEvents opzAssegniIncassati As CheckBox
    Friend WithEvents opzCassa As RadioButton
    Friend WithEvents opzCassaBanca As RadioButton
    Friend WithEvents opz_fuori_cassa As RadioButton
    Friend WithEvents opzBanca As RadioButton
    Friend WithEvents chkAgente As CheckBox

    ''' <summary>
    ''' Holding the Thread in a field lets it outlive the method that starts it, so it can be
    ''' checked or joined later. Code running on it must go through Control.Invoke to touch any form
    ''' control, because Windows Forms controls belong to the UI thread.
    ''' </summary>
    Dim thVisTotSelez As Threading.Thread

    ''' <summary>
    ''' Single keeps about 7 significant digits. A total of 1234567.89 is stored as 1234567.875, and
    ''' its default string on .NET Framework shows 1234568, so cents are lost once sums pass about a
    ''' hundred thousand.
    ''' </summary>
    Dim ValTotImponibile As Single
    Dim ValTotIVA As Single
    Dim ValTotIvato As Single
    Dim ValSaldoCassa As Single
    Dim valSaldoBanca As Single
    Dim valSaldoTotale As Single

    Dim strPercorsoPdf As String
    ''Nuovo 27/08/2021
    Dim rigaselezionata As Integer

    ''' <summary>
    ''' String fields start as Nothing. VB's &amp; operator treats Nothing as an empty string, but
    ''' calling a member such as Length on it throws NullReferenceException.
    ''' </summary>
    Dim FiltraPrimaNota As String

    ''' <summary>
    ''' Both IDs start at 0 until assigned, so 0 cannot be told apart from an unassigned value.
    ''' </summary>
    Dim intIDPrimaNota As Integer
    Dim intIDTipoConto As Integer 'PRENDE IL TIPO CONTO



    ''' <summary>
    ''' This untyped DataSet is separate from the designer's DataSet1 instance. It is Nothing until
    ''' assigned, and filling one does not change the other.
    ''' </summary>
    Dim DSElencoNotaContabile As DataSet

    Dim strStringaSQL As String
    Dim strCondizAND As String
    Dim strCondizANDFiltrati As String
    ''' <summary>
    ''' A Boolean field starts as False, so any code gated on it stays off until it is set to True.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean


End Class
