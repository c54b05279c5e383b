Imports System.Data.OleDb
Imports ClosedXML.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmItinerarioSpedizioni
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components container
        ' throws, so the base Form still releases its window handle and its own resources.
        Try
            ' The disposing flag is False when this is reached from a finalizer, and then no
            ' managed object is touched, because it may already have been finalized. The check for
            ' Nothing covers a form whose designer created no container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it, so none
                ' of them needs its own Dispose call here.
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on, and the base teardown comes last, after the
            ' owned components are released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A checkbox column's cell value is a Boolean. When the cell is bound to a null database field
    ''' it holds DBNull instead, so code reading the value must allow for both.
    ''' </summary>
    Friend WithEvents col_Pagato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Cognome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDVeicolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IDAutista As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Targa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TipoVeicolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDVettore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Vettore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDRimorchio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TargaRimorchio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TipoRimorchio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CompensoAutista As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_AccontoAutista As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This checkbox column follows the same Boolean-or-DBNull rule as col_Pagato.
    ''' </summary>
    Friend WithEvents col_SaldatoAutista As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnEsportaArticoli As System.Windows.Forms.Button
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field. The table is created once with the form and is
    ''' named through its constructor, so it can be found by that name once it is added to a
    ''' DataSet. A DataTable can belong to only one DataSet at a time, and adding it to a second one
    ''' throws ArgumentException.
    ''' </summary>
    Dim dt As New DataTable("TabViaggiSpedizioni")
    ''' <summary>
    ''' The DataSet starts empty when the form is constructed and lasts for the life of this form
    ''' instance.
    ''' </summary>
    Private _DsViaggiSpedizioni As New DataSet
    ''' <summary>
    ''' The field has no initializer, so it starts False. It keeps whatever value is set until the
    ''' form instance is discarded.
    ''' </summary>
    Private bitAvviaFiltro As Boolean

    ''' <summary>
    ''' InitializeComponent has to run first, because until it does every Friend WithEvents control
    ''' field above is Nothing. Any code that touches a control before that call throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
