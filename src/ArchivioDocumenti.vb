<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Const makes the value fixed at compile time, so it cannot be changed at run time; any code
    ''' using it always gets the same Integer.
    ''' </summary>
    Private Const PanelMinHeight As Integer = 20

    ''' <summary>
    ''' An Integer field starts at 0 until assigned, so any calculation that divides by it before it
    ''' is set would throw DivideByZeroException.
    ''' </summary>
    Private pageRows As Integer

    '##############################################################
    Private intIDDoc As Integer
    ''' <summary>
    ''' Class-level Integer fields start at 0, so a value of 0 here is the same as "never set"
    ''' unless other code gives 0 a meaning of its own.
    ''' </summary>
    Private intIDCliente As Integer
    Private intTipoDocumento As Integer

    ''' <summary>
    ''' Like the fields above, this starts at 0 and keeps its last value between events, so stale
    ''' values remain until code overwrites them.
    ''' </summary>
    Private intIDAnagraficaDoc As Integer


    ''' <summary>
    ''' Starts as Nothing; any access to its Tables before a DataSet is assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Private DSElencoDocumenti As DataSet
    ''' <summary>
    ''' String fields start as Nothing, not the empty string; in VB, comparing Nothing with "" using
    ''' = gives True, but calling a method such as Length on Nothing throws.
    ''' </summary>
    Private strDescrizioneDoc As String

    ''' <summary>
    ''' Boolean fields start as False, so any code guarded by this flag is skipped until something
    ''' sets it to True.
    ''' </summary>
    Private bitAvviaFiltro As Boolean


End Class
