Imports Microsoft.Reporting.WinForms

''' <summary>
''' Builds a report viewer at run time inside panReport; the caller fills ds, then calls
''' PreviewStampa with the totals already formatted as text.
''' </summary>
Public Class StampaTotCentriCosto
    Private WithEvents rptViewer As ReportViewer

    ''' <summary>
    ''' Must hold a table named "Table1" before PreviewStampa runs, because the binding source reads
    ''' the report rows from it.
    ''' </summary>
    Public ds As New DataSet

    Private Sub StampaTotCentriCosto_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
    End Sub

    Public Sub DisposeMe()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub

    Public Sub PreviewStampa(_valTotImponibile As String, _valTotImposta As String, _valtotIvato As String)
        Dim rptDs As ReportDataSource = New ReportDataSource
        Dim rptNome As String = "rptTCentriCosto.rdlc"
        Dim rptParam As New System.Collections.Generic.List(Of ReportParameter)

        'passo i Parameters
        rptParam.Add(New ReportParameter("par_FormattaPrezzi", ModuloFunzioniVarie2.RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)))
        rptParam.Add(New ReportParameter("par_TotImponibile", _valTotImponibile))
        rptParam.Add(New ReportParameter("par_TotIva", _valTotImposta))
        rptParam.Add(New ReportParameter("par_TotIvato", _valtotIvato))

        'passo il DataSource
        TblDettaglioCostiBindingSource.DataSource = ds
        ' Replaces the designer binding to DataSet1, so the report shows only the rows of ds.
        TblDettaglioCostiBindingSource.DataMember = "Table1"

        rptViewer = New ReportViewer
        rptViewer.Dock = DockStyle.Fill
        ' Must match the data set name inside rptTCentriCosto.rdlc, or the report finds no rows.
        rptDs.Name = "TblDettaglioCosti"
        rptDs.Value = TblDettaglioCostiBindingSource
        rptViewer.LocalReport.DataSources.Add(rptDs)

        rptViewer.LocalReport.ReportEmbeddedResource = Nothing

        rptViewer.Location = New System.Drawing.Point(0, 0)
        rptViewer.Name = "rptViewer"
        rptViewer.Size = New System.Drawing.Size(782, 533)
        rptViewer.TabIndex = 2

        ' The resource name is the assembly name, a dot, then the file name, such as
        ' "MyApp.rptTCentriCosto.rdlc".
        rptViewer.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & rptNome
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.SetDisplayMode(DisplayMode.PrintLayout)
        rptViewer.ZoomMode = ZoomMode.Percent
        rptViewer.ZoomPercent = 80

        ' Each call adds another viewer to panReport.
        panReport.Controls.Add(rptViewer)

        'invio all'anteprima il none del report , i dati e i parametri 
        rptViewer.LocalReport.SetParameters(rptParam)
        ' Parameters are set after the report is chosen, because they must match that report's
        ' declared parameters.
        rptViewer.RefreshReport()

        DisposeMe()
    End Sub

End Class
