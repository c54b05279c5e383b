''' <summary>
''' Displays the stock-shortage report. FiltraSituazioneScorte binds the supplied data set's
''' ARTICOLI table to the report's DSSituazioneArticoli source, passes the print type as
''' parTipoStampa, and refreshes the viewer. Load sets the program icon and renders whatever is
''' bound at that point.
''' </summary>
Public Class StampaSituazioneScorte

    Private strPeriodoRiferimento As String

    Private Sub StampaSituazioneScorte_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Disposing on close releases the viewer and binding source, so a closed instance cannot
        ' be shown again and each print needs a new form.
        Me.Dispose()

    End Sub

    Private Sub StampaSituazioneScorte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma
        rptArticoli.RefreshReport()


    End Sub


    Public Sub FiltraSituazioneScorte(ByVal espStampaArt As DataSet, _
                                      ByVal strTipoStampa As String)

        Dim Parametri As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        Parametri.Add(New Microsoft.Reporting.WinForms.ReportParameter("parTipoStampa", strTipoStampa))

        Me.ARTICOLIBindingSource.DataSource = espStampaArt
        Me.ARTICOLIBindingSource.DataMember = "ARTICOLI"

        Me.rptArticoli.LocalReport.SetParameters(Parametri)
        Me.rptArticoli.RefreshReport()

    End Sub

End Class
