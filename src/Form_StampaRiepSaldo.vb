Public Class Form_StampaRiepSaldo
    ''' <summary>
    ''' These totals are read only when StampaRiepilogoSaldo builds its report parameters, so the
    ''' caller must assign all of them before calling it.
    ''' </summary>
    Public valTotSaldatoAvere As Decimal
    Public valTotSaldatoDare As Decimal
    Public valTotResiduoAvere As Decimal
    Public valTotResiduoDare As Decimal
    Public valTotImportoDocAvere As Decimal
    Public valTotImportoDocDare As Decimal
    Public valTotaleResiduo As Decimal
    Public valTotaleImportoDoc As Decimal

    Private Sub Form_StampaRiepSaldo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed on close, so each print needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub Form_Form_StampaRiepSaldo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub

    ''' <summary>
    ''' Picks the report definition from TipoDiStampa and the grouping flag, binds the given DataSet
    ''' to the matching BindingSource, loads the parameters and renders. Both summary types read
    ''' table "TabDocumenti" as data source "DTPagamentiDareAvere"; "StampaDettagliPag" reads
    ''' "Table1" as "DTDettPagamenti" and ignores the grouping flag.
    ''' </summary>
    Public Sub StampaRiepilogoSaldo(selStampaRiepilogo As DataSet, TipoDiStampa As String, strTipoContatto As String, bitRaggruppamentoPerNome As Boolean)

        Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource
        Dim LeggiNomeReport As String

        Dim reportParameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotSaldatoAvere", valTotSaldatoAvere))
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotSaldatoDare", valTotSaldatoDare))
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotResiduoAvere", valTotResiduoAvere))
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotResiduoDare", valTotResiduoDare))

        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotImportoDocAvere", valTotImportoDocAvere))
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotImportoDocDare", valTotImportoDocDare))

        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotaleResiduo", valTotaleResiduo))
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TotaleImportoDoc", valTotaleImportoDoc))

        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_TipoContatto", strTipoContatto))
        ' Number format for the totals, built from the decimal count and the currency.
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta())))

        ' The comparisons are exact and case-sensitive.
        If TipoDiStampa = "StampaElenco" Then
            ' Example: "StampaElenco" with grouping turned off loads StampaRiepilogoSaldo.rdlc,
            ' and with it on loads StampaRiepilogoRaggr.rdlc.
            If bitRaggruppamentoPerNome = False Then
                LeggiNomeReport = "StampaRiepilogoSaldo.rdlc"
            Else
                LeggiNomeReport = "StampaRiepilogoRaggr.rdlc"
            End If

            DTPagamentiDareAvereBindingSource.DataSource = selStampaRiepilogo
            DTPagamentiDareAvereBindingSource.DataMember = "TabDocumenti"

            rds.Name = "DTPagamentiDareAvere"
            rds.Value = DTPagamentiDareAvereBindingSource
        ElseIf TipoDiStampa = "StampaElencoSaldoResiduo" Then
            If bitRaggruppamentoPerNome = False Then
                LeggiNomeReport = "StampaDiffDareAvere.rdlc"
            Else
                LeggiNomeReport = "StampaDiffDareAvereRaggr.rdlc"
            End If

            DTPagamentiDareAvereBindingSource.DataSource = selStampaRiepilogo
            DTPagamentiDareAvereBindingSource.DataMember = "TabDocumenti"

            rds.Name = "DTPagamentiDareAvere"
            rds.Value = DTPagamentiDareAvereBindingSource

        ElseIf TipoDiStampa = "StampaDettagliPag" Then
            LeggiNomeReport = "StampaDettPag.rdlc"
            DTDettPagamentiBindingSource.DataSource = selStampaRiepilogo
            DTDettPagamentiBindingSource.DataMember = "Table1"
            rds.Name = "DTDettPagamenti"
            rds.Value = DTDettPagamentiBindingSource
        End If


        rptDettPagamenti.PrinterSettings.DefaultPageSettings.Landscape = True
        rptDettPagamenti.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        rptDettPagamenti.ZoomPercent = 100

        ' The .rdlc must be an embedded resource named after the assembly, as in "<assembly
        ' name>.StampaDettPag.rdlc".
        rptDettPagamenti.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & LeggiNomeReport
        rptDettPagamenti.LocalReport.EnableExternalImages = True
        ' Set after the report is chosen, because the parameters are checked against that report;
        ' every selectable .rdlc must declare all ten names.
        rptDettPagamenti.LocalReport.SetParameters(reportParameters)

        rptDettPagamenti.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        rptDettPagamenti.Dock = DockStyle.Fill
        ' The data source name must match the dataset name declared inside the chosen .rdlc.
        rptDettPagamenti.LocalReport.DataSources.Add(rds)
        rptDettPagamenti.Name = "rptDettPagamenti"
        ' Renders with the report, parameters and data set above, so it has to come after all of
        ' them.
        rptDettPagamenti.RefreshReport()
        DisposeMe()
    End Sub

    Sub DisposeMe()
        ' A full collection, a wait for pending finalizers, then a second collection, so objects
        ' released by those finalizers are reclaimed too; SuppressFinalize keeps this form's
        ' finalizer from running.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub
End Class
