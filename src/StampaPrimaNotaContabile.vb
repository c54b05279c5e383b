Imports Microsoft.Reporting.WinForms
Public Class StampaPrimaNotaContabile
    Private Sub StampaPrimaNotaContabile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        ' Renders with the current binding. If Stampa_PrimaNota has not run yet, that binding is
        ' the empty designer DataSet1.
        rptPrimaNota.RefreshReport()
    End Sub

    ''' <summary>
    ''' DSPrimaNota must hold a table named "TabPrimaNotaContabile". The nine totals are computed by
    ''' the caller, and here they are only formatted.
    ''' </summary>
    Public Sub Stampa_PrimaNota(DSPrimaNota As DataSet, TotEFuoricassa As Decimal, TotUFuoricassa As Decimal, TotECassa As Decimal, TotUcassa As Decimal, TotEBanca As Decimal, TotUBanca As Decimal, TotSaldoE As Decimal, TotSaldoU As Decimal, TotSaldo As Decimal)
        Dim pars As List(Of ReportParameter) = New List(Of ReportParameter)
        ' Each total reaches the report as text that is already formatted with the pattern from
        ' RicavaFormattazioneNumeri(2, _TipoValuta). The layout therefore gets strings, not
        ' numbers, and the output follows the currency in effect at call time.
        pars.Add(New ReportParameter("par_TotEFuoricassa", Format(TotEFuoricassa, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))
        pars.Add(New ReportParameter("par_TotUFuoricassa", Format(TotUFuoricassa, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))

        pars.Add(New ReportParameter("par_TotECassa", Format(TotECassa, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))
        pars.Add(New ReportParameter("par_TotUcassa", Format(TotUcassa, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))

        pars.Add(New ReportParameter("par_TotEBanca", Format(TotEBanca, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))
        pars.Add(New ReportParameter("par_TotUBanca", Format(TotUBanca, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))

        pars.Add(New ReportParameter("par_TotSaldoE", Format(TotSaldoE, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))
        pars.Add(New ReportParameter("par_TotSaldoU", Format(TotSaldoU, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))
        pars.Add(New ReportParameter("par_TotSaldo", Format(TotSaldo, ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta))))
        ' The same pattern is also passed unformatted, so the layout receives the format string
        ' itself.
        pars.Add(New ReportParameter("par_FormattaPrezzo", ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta)))
        ' This only changes the viewer's printer page settings, so printing from the preview
        ' defaults to landscape.
        rptPrimaNota.PrinterSettings.DefaultPageSettings.Landscape = True
        rptPrimaNota.SetDisplayMode(DisplayMode.PrintLayout)
        Me.TabPrimaNotaContabileBindingSource.DataSource = DSPrimaNota
        Me.TabPrimaNotaContabileBindingSource.DataMember = "TabPrimaNotaContabile"
        ' Every parameter name added above must match one declared in StampaPrimaNota.rdlc.
        rptPrimaNota.LocalReport.SetParameters(pars)
        rptPrimaNota.RefreshReport()
    End Sub
End Class
