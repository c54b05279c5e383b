''' <summary>
''' Shows a dataset's detail lines as a report in print layout, with the total quantity and total
''' taxable amount sent as report parameters. A caller must call StampaElenco to bind data and
''' render. The scroll flag, shared across PageNavigation events, lets every other page request
''' through.
''' </summary>
Public Class StampaDettagliDocumenti

    ''' <summary>
    ''' Starts True, so the first page navigation is allowed.
    ''' </summary>
    Dim scroll As Boolean = True

    Private Sub StampaElencoDocumenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()

    End Sub

    ''' <summary>
    ''' The DataSet must contain a table named "TableDettagliDoc".
    ''' </summary>
    Public Sub StampaElenco(ByVal DSStampaDettagliDoc As DataSet, ByVal ValTotQta As Decimal, ByVal ValTotImponibile As Decimal)

        Dim params As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        params.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_totQta", ValTotQta))
        params.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_totImponibile", ValTotImponibile))

        Me.rptElencoDoc.LocalReport.SetParameters(params)

        DTGenericoBindingSource.DataSource = DSStampaDettagliDoc
        DTGenericoBindingSource.DataMember = "TableDettagliDoc"

        rptElencoDoc.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        rptElencoDoc.RefreshReport()

    End Sub

    Private Sub StampaElencoDocumenti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Trace: first event sees True, allowed, flag becomes False; second is cancelled, flag back to
    ''' True.
    ''' </summary>
    Private Sub rptElencoDoc_PageNavigation(sender As Object, e As Microsoft.Reporting.WinForms.PageNavigationEventArgs) Handles rptElencoDoc.PageNavigation
        If Not scroll Then
            e.Cancel = True
        End If
        scroll = Not scroll

    End Sub
End Class
