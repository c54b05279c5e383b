Imports Microsoft.Reporting.WinForms

''' <summary>
''' Shows a report preview of a DataSet passed in by the caller. StampaRiepilogoSaldo binds the
''' DataSet's Table1 through the binding source, registers it with the viewer as DTDettPagamenti,
''' and refreshes a landscape, 100% print-layout view. Load sets the program icon and refreshes the
''' viewer, and closing the form disposes it.
''' </summary>
Public Class Form_StampaRiepArtAssoc

    Private Sub Form_StampaRiepArtAssoc_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub Form_StampaRiepArtAssoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        Me.rptArtAssociati.RefreshReport()
    End Sub

    Sub StampaRiepilogoSaldo(ByVal DS_StampaArtAssoc As DataSet)
        Dim datasource As New ReportDataSource
        Dim nomereport As String = "StampaRiepArtAssoc.rdlc"
        Me.DTDettPagamentiBindingSource.DataSource = DS_StampaArtAssoc
        ' The DataSet must hold a table named Table1, whose rows become the report's data.
        Me.DTDettPagamentiBindingSource.DataMember = "Table1"
        datasource.Name = "DTDettPagamenti"
        datasource.Value = Me.DTDettPagamentiBindingSource
        With Me.rptArtAssociati
            .PrinterSettings.DefaultPageSettings.Landscape = True
            .ZoomMode = ZoomMode.Percent
            .ZoomPercent = 100
            .LocalReport.ReportEmbeddedResource = "GalsaNor." & nomereport
            .LocalReport.EnableExternalImages = True
            .SetDisplayMode(DisplayMode.PrintLayout)
            .Dock = DockStyle.Fill
            .LocalReport.DataSources.Add(datasource)
            .Name = "rptArtiAssociati"
            .RefreshReport()
        End With
        Me.DisposeMe()
    End Sub


    ''' <summary>
    ''' Runs a full garbage collection, waits for pending finalizers, then collects again, and stops
    ''' this form's own finalizer from running.
    ''' </summary>
    Public Sub DisposeMe()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub


End Class
