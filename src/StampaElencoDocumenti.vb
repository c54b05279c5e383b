Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing

Public Class StampaElencoDocumenti
    ''' <summary>
    ''' Toggled on every page-navigation request of rptElencoDoc; it starts True so that the first
    ''' request goes through.
    ''' </summary>
    Dim scroll As Boolean = True
    Private Sub StampaElencoDocumenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub
    ''' <summary>
    ''' Fills and shows one of the two docked viewers, which both read from
    ''' TabDocumentiBindingSource. The caller passes the totals as ready-made strings, plus the
    ''' DataSet whose "Table1" holds the rows.
    ''' </summary>
    Public Sub StampaElenco(ByVal DSStampaElencoDoc As DataSet,
                            ByVal strDescrDoc As String,
                            ByVal strTotVendite As String,
                            ByVal strSommaQta As String,
                            ByVal intIDTipoDoc As Integer,
                            ByVal strTotCosto As String,
                            ByVal strTotRIcavo As String,
                            ByVal strPercRicavo As String)

        Dim parameters As New List(Of ReportParameter)()
        parameters.Add(New ReportParameter("par_TipoDocumento", strDescrDoc))
        parameters.Add(New ReportParameter("parTotVendite", strTotVendite))
        parameters.Add(New ReportParameter("par_TotCosto", strTotCosto))
        parameters.Add(New ReportParameter("par_TotRIcavo", strTotRIcavo))
        parameters.Add(New ReportParameter("par_PercRicavo", strPercRicavo))
        ' Document type 8 uses the rptElencoVB layout with only the five common parameters. Every
        ' other type uses rptElencoDoc, which also gets par_DocDiVendita: type 3 or 10 gives
        ' "Reg.Fattura", 11 gives "Reg.DDT", and 5 gives "Vendita".
        If intIDTipoDoc <> 8 Then
            Select Case intIDTipoDoc
                Case 3, 10
                    parameters.Add(New ReportParameter("par_DocDiVendita", "Reg.Fattura"))
                Case 11
                    parameters.Add(New ReportParameter("par_DocDiVendita", "Reg.DDT"))
                Case Else
                    parameters.Add(New ReportParameter("par_DocDiVendita", "Vendita"))
            End Select
            ' Both viewers fill the whole form, so hiding the other one is what makes this layout
            ' the one on screen.
            rptElencoDoc.Visible = True
            rptElencoVB.Visible = False
            ' Parameters are set before rebinding and refreshing so the render uses them; each
            ' name must exist in the report definition.
            rptElencoDoc.LocalReport.SetParameters(parameters)
            ' The binding source is repointed from the designer's typed DataSet to the caller's
            ' DataSet, so its table must be named "Table1".
            TabDocumentiBindingSource.DataSource = DSStampaElencoDoc
            TabDocumentiBindingSource.DataMember = "Table1"
            rptElencoDoc.RefreshReport()
        Else
            rptElencoDoc.Visible = False
            rptElencoVB.Visible = True
            rptElencoVB.LocalReport.SetParameters(parameters)
            TabDocumentiBindingSource.DataSource = DSStampaElencoDoc
            TabDocumentiBindingSource.DataMember = "Table1"
            rptElencoVB.RefreshReport()
        End If

    End Sub

    Private Sub StampaElencoDocumenti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Cancels every second navigation request: with scroll starting True, the first request passes
    ''' and sets it False, the second is cancelled and sets it True, and the third passes again.
    ''' </summary>
    Private Sub rptElencoDoc_PageNavigation(sender As Object, e As PageNavigationEventArgs) Handles rptElencoDoc.PageNavigation
        If Not scroll Then
            e.Cancel = True
        End If
        scroll = Not scroll
    End Sub

End Class
