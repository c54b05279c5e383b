<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Movimenti
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnUltimo As System.Windows.Forms.Button
    Friend WithEvents btnPrimo As System.Windows.Forms.Button
    Friend WithEvents btnPrecedente As System.Windows.Forms.Button
    Friend WithEvents panScrollRecord As System.Windows.Forms.Panel
    Friend WithEvents chkAttivaPaginazione As System.Windows.Forms.CheckBox
    Friend WithEvents lblPageStart As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotRows As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two difference labels show in minus out and purchased minus sold. Like the other totals,
    ''' they hold display text only.
    ''' </summary>
    Friend WithEvents lblDiffCarico_Scarico As System.Windows.Forms.Label
    Friend WithEvents chkMovimContrassegnati As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These fields use the short type names RadioButton, Label, Panel and so on. Those names
    ''' resolve only through an import of System.Windows.Forms, so removing that import breaks these
    ''' lines but not the fully qualified ones above.
    ''' </summary>
    Friend WithEvents opzFinoAllaData As RadioButton
    Friend WithEvents Label9 As Label
    Friend WithEvents lblDiffAcq_Vend As Label
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' The update panel holds btnUpdateCodArtInMov and lnkAggiornaDatiInTab. Both are declared
    ''' WithEvents, so their click handlers bind through these names.
    ''' </summary>
    Friend WithEvents panAggiornaDatiInTab As Panel
    Friend WithEvents btnUpdateCodArtInMov As Button
    Friend WithEvents lnkAggiornaDatiInTab As LinkLabel
    Friend WithEvents pan_Causale As Panel
    ''' <summary>
    ''' The reason filter follows the pan_/mnu_ pattern, adding a free-text box and a link whose
    ''' name marks it as the reset for this filter.
    ''' </summary>
    Friend WithEvents lnkAnnullaFiltroCausale As LinkLabel
    Friend WithEvents mnu_Causale As LinkLabel
    Friend WithEvents txtCausale As TextBox

    ''' <summary>
    ''' Contiene tutti i movimenti recuperati ma non visualizzati nel dataGridView
    ''' </summary>
    ''' <remarks></remarks>
    Dim DSFiltraMovimenti As DataSet
    ''' <summary>
    ''' Microsoft.VisualBasic.Collection uses 1-based indexes and optional string keys, and a
    ''' duplicate key throws. The field is Nothing until something assigns it.
    ''' </summary>
    Dim CollectionMovimenti As Collection
    ''' <summary>
    ''' Class-level Dim fields are Private. This flag starts False, so any logic gated on it stays
    ''' off until code sets it.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean

    ''' <summary>
    ''' Both flags start False when the form is created and change only through assignments in the
    ''' form's code.
    ''' </summary>
    Dim _Serv_Backup_Active As Boolean
    Dim _paramFilterBackup As String 'serve per aprire form_gestioneBackup di restore se è settato il filtro dei movimenti
    Dim _Drive_Backup_IsGone As Boolean

    ''' <summary>
    ''' The string starts as Nothing, not an empty string. String.IsNullOrEmpty covers both states,
    ''' while a plain = "" comparison treats Nothing as equal to "" in VB.
    ''' </summary>
    Dim _USB_ConnStringDb As String

    ''' <summary>
    ''' Numero righe per pagina
    ''' </summary>
    Dim pageRows As Integer
    'Set Timer
    Dim filtroTimer As System.Windows.Forms.Timer
End Class
