Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Dim _ArrayBarcode As New ArrayList
    ''' <summary>
    ''' Runs once per form instance, before the constructor body.
    ''' </summary>
    Dim strCodHD As String = ModuloFunzioniVarie2.GetHddID()
    ''' <summary>
    ''' Relies on strCodHD being set first, because field initializers run in declaration order.
    ''' </summary>
    Dim _nomeCol As String = "select_" & strCodHD

    Dim DSElencoArticoli As New DataSet
    Dim ElencoDaStampare = New List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container, so it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
