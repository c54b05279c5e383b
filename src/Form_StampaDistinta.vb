Imports Microsoft.Reporting.WinForms
Public Class Form_StampaDistinta

    Private Sub Form_StampaDistinta_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Replaces the designer-set icon with the program-wide icon held in VariabiliGlobali when
        ' the form loads.
        Me.Icon = VariabiliGlobali.IconaProgramma

    End Sub

    ''' <summary>
    ''' Takes per-piece quantities and totals and scales some of them by intQtaDaProd before passing
    ''' everything to the report as parameters.
    ''' </summary>
    Public Sub StampaDistintaProduzione(ByVal DSStampaDistinta As DataSet, ByVal intIDarticolo As Integer, ByVal strDescrizioneArt As String, ByVal intQtaDaProd As Integer _
                                        , ByVal valTotCostiEServizi As Decimal, ByVal valTotCostiComponenti As Decimal, ByVal valTotImponibile As Decimal, ByVal valQtaDaOrdinare As Single _
                                        , ByVal valQtaDisponibile As Single, ByVal valQtaRichiesta As Single)

        Me.DTDistintaProduzioneTableAdapter.DTDistintaProduzione(Me.DataSet1.DTDistintaProduzione)
        ' Only the required quantity is scaled: for example, 2.5 per piece times 4 pieces gives
        ' 10, while the available and to-order quantities pass through unchanged.
        valQtaRichiesta = valQtaRichiesta * intQtaDaProd
        'definisco parametri
        Dim listParDistinta As New List(Of ReportParameter)
        listParDistinta.Add(New ReportParameter("par_DescrizioneArticolo", strDescrizioneArt))
        ' Numbers are converted to text here, because ReportParameter takes string values.
        listParDistinta.Add(New ReportParameter("par_numpezzi", intQtaDaProd))
        listParDistinta.Add(New ReportParameter("par_TotQtaDaOrdinare", valQtaDaOrdinare))
        listParDistinta.Add(New ReportParameter("par_QtaDisponibile", valQtaDisponibile))
        listParDistinta.Add(New ReportParameter("par_QtaRichiesta", valQtaRichiesta))

        ' Each cost total is multiplied by the piece count, so 12.50 times 4 gives 50.00.
        listParDistinta.Add(New ReportParameter("par_TotCostiEServizi", valTotCostiEServizi * intQtaDaProd))
        listParDistinta.Add(New ReportParameter("par_TotCostiComponenti", valTotCostiComponenti * intQtaDaProd))
        listParDistinta.Add(New ReportParameter("par_TotImponibile", valTotImponibile * intQtaDaProd))

        ' These names must match the parameters declared in the embedded rdlc report.
        Me.rptDistintaProduzione.LocalReport.SetParameters(listParDistinta)
        ' Rebinds the report's data source to the caller's dataset, which must contain a table
        ' named ARTICOLI_PROD.
        Me.DTDistintaProduzioneBindingSource.DataSource = DSStampaDistinta
        Me.DTDistintaProduzioneBindingSource.DataMember = "ARTICOLI_PROD"

        Me.rptDistintaProduzione.RefreshReport()
    End Sub
End Class
