Imports ClosedXML
Imports ClosedXML.Excel

Partial Public Class Frm_Inventario
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Private CollectionMovimenti As New Collection
    ''' <summary>
    ''' The 450 ms interval sets how long the timer waits before raising Tick, and WithEvents lets a
    ''' Handles clause bind that event.
    ''' </summary>
    Private WithEvents _timerFiltroInventario As New Timer With {.Interval = 450}
    Private conta As Integer = 0
    Private _idRichiestaInventario As Integer = 0
    Private _aggiornamentoModalitaInventarioInCorso As Boolean = False
    Private _totaleFiltratiInventario As Integer = 0
    ''' <summary>
    ''' The totals use Decimal so quantities and money add up without binary rounding error.
    ''' </summary>
    Private _totaleGiacenzaInventario As Decimal = 0D
    Private _totaleValoreInventario As Decimal = 0D
    Private _totaleValoreIvatoInventario As Decimal = 0D
    Private _totaleCostoImpostatoInventario As Decimal = 0D
    ''' <summary>
    ''' Date.Today is read once, when the form is constructed, and has a midnight time part.
    ''' </summary>
    Private _dataRiferimentoInventario As Date = Date.Today
    Private _sqlInventarioCompleto As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws.
        Try
            ' Components are disposed only on an explicit Dispose call, and only if any were
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
