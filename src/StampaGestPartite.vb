Imports Microsoft.Reporting.WinForms


Public Class StampaGestPartite

    ''' <summary>
    ''' On load the window takes the program icon and renders the report from whatever the binding
    ''' source holds then.
    ''' </summary>
    Private Sub StampaGestPartite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        Me.rpt_GestPartite.RefreshReport()
    End Sub


    ''' <summary>
    ''' The report reads the caller's BindingSource through the designer's binding source,
    ''' registered again under the name DTGestPartite.
    ''' </summary>
    Public Sub StampaProspetto(ByVal BS As BindingSource)

        Dim ReportDS1 As New ReportDataSource

        Dim nomeRPT As String = "rptGestPartite.rdlc"

        Me.DTGestPartiteBindingSource.DataSource = BS
        ReportDS1.Name = "DTGestPartite"
        ReportDS1.Value = Me.DTGestPartiteBindingSource

        With rpt_GestPartite
            .ZoomMode = ZoomMode.Percent
            .ZoomPercent = 100
            ' Root namespace plus file name, the same resource the designer already sets.
            .LocalReport.ReportEmbeddedResource = "GalsaNor." + nomeRPT
            .LocalReport.EnableExternalImages = True

            .SetDisplayMode(DisplayMode.PrintLayout)

            .Dock = System.Windows.Forms.DockStyle.Fill
            .LocalReport.DataSources.Add(ReportDS1)
            .Name = "rpt_GestPartite"
            .RefreshReport()
        End With
        DisposeMe()

    End Sub


    ''' <summary>
    ''' Two full collections with a finalizer wait between them.
    ''' </summary>
    Public Sub DisposeMe()

        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()

    End Sub

End Class
