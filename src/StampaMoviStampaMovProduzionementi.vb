''' <summary>
''' Renders the movement report for one assembled product. StampaMovimentiArtProdotto passes the
''' product name as a report parameter, binds the supplied data set to the report's dsMovimenti
''' source through the binding source, then refreshes. Load only sets the program icon.
''' </summary>
Public Class StampaMoviStampaMovProduzionementi

    Private Sub StampaMovProduzione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma


    End Sub

    Public Sub StampaMovimentiArtProdotto(ByVal DSFiltraMovimenti As System.Data.DataSet, _
                                          ByVal strArtProdotto As String)

        Dim Parametri As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        Parametri.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_NomeArtAssemblato", strArtProdotto))

        Me.rptStampMovimArtProdotto.Visible = True
        Me.rptStampMovimArtProdotto.LocalReport.SetParameters(Parametri)
        ' The data set must contain a table named MovimentazioneArticoli, otherwise the binding
        ' source passes no rows to the report.
        Me.MovimentazioneArticoliBindingSource.DataSource = DSFiltraMovimenti
        Me.MovimentazioneArticoliBindingSource.DataMember = "MovimentazioneArticoli"
        Me.rptStampMovimArtProdotto.RefreshReport()

    End Sub

End Class
