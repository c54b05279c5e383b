Imports System.ComponentModel
Imports System.Net
Imports GalsaNor.cloud.teldadex.www
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OrdiniWeb
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAddCategoria As System.Windows.Forms.Button
    Friend WithEvents btnDelCategoria As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The last of the numbered columns. Like the others, it is referenced only through this field
    ''' or through its Name.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Service1 comes from the imported GalsaNor.cloud.teldadex.www namespace. The field is
    ''' plain, not WithEvents, so no Handles clause can bind to its events; it is created with the
    ''' form, as frmInsCategoria and frmModMenu create theirs.
    ''' </summary>
    Dim cloud As New Service1
    ''' <summary>
    ''' Declared with no As clause, so the field is typed Object and every member access on it is
    ''' resolved late, at run time. A misspelled member or a wrong argument count fails as a
    ''' MissingMemberException when the line runs, not at build time. It holds the licence service
    ''' from GetServiceWeb, as the panel's own field does.
    ''' </summary>
    Dim myServiceWeb = GetServiceWeb()

    ''' <summary>
    ''' Dim at class level declares Private fields. These Booleans start as False until code sets
    ''' them.
    ''' </summary>
    Dim _bitMostraPrezziListini As Boolean
    Dim bitAttivaFiltro As Boolean
    ''' <summary>
    ''' The article selection column of this workstation, named as Elenco_Articoli names it:
    ''' "select_" and the disk serial. Field initializers run in declaration order, so strCodHD is
    ''' set first.
    ''' </summary>
    Private strCodHD As String = ModuloFunzioniVarie2.GetHddID()
    Dim _nomeCol As String = "select_" & strCodHD
    ''' <summary>
    ''' An Integer rather than a Boolean, so it can hold more than two states. It starts at 0, and
    ''' CBool treats any non-zero value as True.
    ''' </summary>
    Dim _servizioAttivo As Integer
    ''' <summary>
    ''' Both addresses are Nothing until loaded. New Uri and WebClient calls given Nothing throw
    ''' ArgumentNullException rather than failing on the network.
    ''' </summary>
    Dim _UrlServOrdiniWeb As String
    Dim _UrlWebApp As String
    ''' <summary>
    ''' Both counters start at 0. Used as a divisor for a percentage, the Integer \ operator throws
    ''' DivideByZeroException on 0, while / returns NaN or Infinity, which ProgressBar.Value
    ''' rejects, so a zero total must be handled before dividing.
    ''' </summary>
    Dim _totOrdiniDaImportare As Integer
    Dim _TotArticoloDaSincronizzare As Integer
    ''' <summary>
    ''' A plain Boolean with no locking. Written on the UI thread and read inside a worker's DoWork,
    ''' it is not synchronized; checking it only in UI-thread code keeps reads and writes on one
    ''' thread.
    ''' </summary>
    Dim _ImportInCorso As Boolean
    Dim _syncSelezionati As Boolean
    ''' <summary>
    ''' Starts at 0 until a price list is chosen.
    ''' </summary>
    Dim _listinoSelezionato As Integer
    ''' <summary>
    ''' Nothing until assigned. Path.Combine and the file APIs throw ArgumentNullException when
    ''' given Nothing as a path.
    ''' </summary>
    Dim _pathAllegati As String
End Class
