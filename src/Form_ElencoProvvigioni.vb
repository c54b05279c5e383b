Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Xml.XPath
Imports Microsoft.Reporting.WinForms
Imports Zen.Barcode
Imports System.Math
Imports System.Security.Cryptography
Imports ClosedXML.Excel
Imports System.Globalization.CultureInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_ElencoProvvigioni
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the contained components
        ' throws, so the form's own window handle and base resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized, so the component container is touched only on an
            ' explicit Dispose; the Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it, in a single
                ' call.
                components.Dispose()
            End If
        Finally
            ' The base Form disposal runs last, after the owned components, and always receives
            ' the same disposing flag that this override was given.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The Visual Basic Collection is created with the form, so it starts empty rather than
    ''' Nothing; its indexes start at 1, not 0, and an optional string key given with an item must
    ''' be unique.
    ''' </summary>
    Private CollectionDocSelect As New Collection
    ''' <summary>
    ''' Declared without New, both data sets stay Nothing until assigned, so code reading their
    ''' tables must check for Nothing first.
    ''' </summary>
    Private DSElencoProvviggioni As DataSet
    Private DSArticoliVendutiPerAgente As DataSet
    ''' <summary>
    ''' Starts at 0, the Integer default, in every new instance of the form.
    ''' </summary>
    Private intElencoProvv As Integer
    ''' <summary>
    ''' Starts False, the Boolean default, in every new instance of the form.
    ''' </summary>
    Private bitAvviaFiltro As Boolean
    ''' <summary>
    ''' Decimal keeps base-10 sums exact, so adding 0.10 ten times gives exactly 1.00 with no binary
    ''' rounding drift; both totals start at 0.
    ''' </summary>
    Private valTotLiquidate As Decimal
    Private valTotDaLiquidare As Decimal

    ''' <summary>
    ''' Fields declared above without New remain Nothing until assigned, so InitializeComponent runs
    ''' first in the constructor, before any code that reads a control or relies on its events.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
