Imports System.Data.OleDb
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities
Imports System.ComponentModel
Imports System.Drawing.Text

Partial Public Class PrimaNotaContabile
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    ''' <summary>
    ''' Journal-entry form whose date fields are each read from a separate DataNow call at
    ''' construction, and whose disposal frees designer components before the base form cleanup.
    ''' </summary>
    Private giornoCorr As Integer = Convert.ToInt32(VariabiliGlobali.DataNow().Day)
    Private intMeseCorr As Integer = Convert.ToInt32(VariabiliGlobali.DataNow().Month)
    Private intAnnoCorr As Integer = Convert.ToInt32(VariabiliGlobali.DataNow().Year)
    ''' <summary>
    ''' Created with the form, so it is never Nothing.
    ''' </summary>
    Private CollectionArtSelect As New Collection

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skips the container when called from the finalizer or when none was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so base cleanup runs even if component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
