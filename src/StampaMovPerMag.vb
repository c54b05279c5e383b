''' <summary>
''' Shows the per-warehouse movement report with totals. The caller passes a movements data set, a
''' totals data set and a parameter list to StampaMovimentiMagazzino. That method rebinds the
''' designer's two binding sources, sets the embedded report and print layout, applies the
''' parameters and renders. The Load handler only refreshes, so it shows whatever the binding
''' sources hold at that moment.
''' </summary>
Public Class StampaMovPerMag

    Private Sub StampaMovPerMag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rptMovPerMag.RefreshReport()

    End Sub


    Public Sub StampaMovimentiMagazzino(ByVal DSMovimenti As System.Data.DataSet, _
                                         ByVal DSTotali As System.Data.DataSet, _
                                         ByVal Param As Object)


        Dim Parametri As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        ' Param replaces the new list outright, so the caller must pass a List(Of ReportParameter)
        ' whose names match those the report declares.
        Parametri = Param


        Dim RptDetailDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim RptDetailDataSourceTotali As New Microsoft.Reporting.WinForms.ReportDataSource

        Dim nomeReport As String
        nomeReport = "StampaMovPerMag.rdlc"

        ' Both data sets must hold a table named Table1; the report reaches these rows through the
        ' binding sources that the designer registered under the same source names.
        TblMovimPerMagazzinoBindingSource.DataSource = DSMovimenti
        TblMovimPerMagazzinoBindingSource.DataMember = "Table1"

        TblTotaliPerMagazzinoBindingSource.DataSource = DSTotali
        TblTotaliPerMagazzinoBindingSource.DataMember = "Table1"


        RptDetailDataSource.Name = "TblMovimPerMagazzino"
        RptDetailDataSource.Value = TblMovimPerMagazzinoBindingSource
        rptMovPerMag.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        rptMovPerMag.ZoomPercent = 100
        rptMovPerMag.LocalReport.ReportEmbeddedResource = "GalsaNor." & nomeReport
        rptMovPerMag.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)


        rptMovPerMag.Dock = DockStyle.Fill
        rptMovPerMag.LocalReport.DataSources.Add(RptDetailDataSource)
        rptMovPerMag.LocalReport.DataSources.Add(RptDetailDataSourceTotali)

        rptMovPerMag.Name = "StampaMovPerMag"
        ' Parameters go in before RefreshReport so that this render uses them.
        rptMovPerMag.LocalReport.SetParameters(Parametri)
        rptMovPerMag.RefreshReport()


    End Sub


End Class
