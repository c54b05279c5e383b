Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parameterless delegate with the same shape ProgressTrend uses to re-run its trend pass.
    ''' </summary>
    Private Delegate Sub TrendVenditaArticoli()

#Region "Gestione dei controls attraverso il file xml"

    Delegate Sub _VerAggiorn()

    Delegate Sub _DelScadenze()
    Delegate Sub _DelRiepilogo()
    Delegate Sub _DelNavigate()
#End Region

    ''' <summary>
    ''' Same shapes as ProgressTrend's close and integer progress delegates.
    ''' </summary>
    Private Delegate Sub closeMe()
    Private Delegate Sub updateProgress(ByVal val As Integer)

End Class
