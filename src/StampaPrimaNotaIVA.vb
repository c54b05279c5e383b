Imports Microsoft.Reporting.WinForms
Public Class StampaPrimaNotaIVA
    Private Sub StampaPrimaNotaIVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        rptPrimaNota.RefreshReport()
    End Sub

    ''' <summary>
    ''' DSPrimaNotaIva must contain a table named "Table1". The only parameter is the currency
    ''' number format, and it is set before the data is rebound and refreshed.
    ''' </summary>
    Public Sub Stampa_PrimaNota(DSPrimaNotaIva As DataSet)
        Dim pars As List(Of ReportParameter) = New List(Of ReportParameter)
        pars.Add(New ReportParameter("par_FormattaPrezzo", ModuloFunzioniVarie2.RicavaFormattazioneNumeri(2, _TipoValuta)))
        rptPrimaNota.LocalReport.SetParameters(pars)
        Me.TblPrimaNotaBindingSource.DataSource = DSPrimaNotaIva
        Me.TblPrimaNotaBindingSource.DataMember = "Table1"
        rptPrimaNota.RefreshReport()
    End Sub
End Class
