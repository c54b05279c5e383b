Imports Microsoft.Reporting.WinForms
Public Class StampaCorrMensili
    Private Sub StampaCorrMensili_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        ' Load renders whatever the viewer is bound to when the form is shown, so the caller
        ' should call StampaCorrispettivi before showing the form, or the preview starts from the
        ' empty designer DataSet1.
        rpt_CorrMensili.RefreshReport()
    End Sub
    ''' <summary>
    ''' Both datasets must each contain a table named "Table1". Params is declared Object, so the
    ''' SetParameters overload is picked at run time and it must be a ReportParameter or an
    ''' enumerable of them.
    ''' </summary>
    Sub StampaCorrispettivi(DSCorrMensili As DataSet, DSTotMensili As DataSet, Params As Object)
        Dim rdsCorrispettiviMensili As ReportDataSource = New ReportDataSource
        Dim rdsTotCorrMensili As ReportDataSource = New ReportDataSource
        Dim NomeReportLayout As String
        NomeReportLayout = "rptCorrMensili.rdlc"
        ' The binding sources are moved off the designer DataSet1 and onto the caller's datasets,
        ' so the designer-added report sources with the same names now show these rows too.
        Me.TblCorrispettiviMensiliBindingSource.DataSource = DSCorrMensili
        Me.TblCorrispettiviMensiliBindingSource.DataMember = "Table1"
        Me.TblTotaliCorrMensiliBindingSource.DataSource = DSTotMensili
        Me.TblTotaliCorrMensiliBindingSource.DataMember = "Table1"
        rdsCorrispettiviMensili.Name = "TblCorrispettiviMensili"
        rdsCorrispettiviMensili.Value = Me.TblCorrispettiviMensiliBindingSource
        rdsTotCorrMensili.Name = "TblTotaliCorrMensili"
        rdsTotCorrMensili.Value = Me.TblTotaliCorrMensiliBindingSource
        '
        rpt_CorrMensili.ZoomMode = ZoomMode.Percent
        rpt_CorrMensili.ZoomPercent = 100
        rpt_CorrMensili.LocalReport.ReportEmbeddedResource = "GalsaNor." & NomeReportLayout
        rpt_CorrMensili.LocalReport.EnableExternalImages = True
        rpt_CorrMensili.SetDisplayMode(DisplayMode.PrintLayout)
        rpt_CorrMensili.Dock = System.Windows.Forms.DockStyle.Fill
        ' The source names must match the dataset names that rptCorrMensili.rdlc expects, or those
        ' report regions get no rows.
        rpt_CorrMensili.LocalReport.DataSources.Add(rdsCorrispettiviMensili)
        rpt_CorrMensili.LocalReport.DataSources.Add(rdsTotCorrMensili)
        rpt_CorrMensili.Name = "rpt_CorrMensili"
        rpt_CorrMensili.LocalReport.SetParameters(Params)
        rpt_CorrMensili.RefreshReport()

        ' Runs right after RefreshReport, on the same thread, before the method returns.
        DisposeMe()
    End Sub
    Sub DisposeMe()
        ' Does a full collection, waits for finalizers, then collects again so objects released
        ' during finalization are reclaimed. SuppressFinalize removes this form from finalization.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub
End Class
