Imports Microsoft.Reporting.WinForms
Public Class FormStampaStatArt
    ''' <summary>
    ''' Values for the five extra accounts, with incoming and outgoing quantities and a description
    ''' per account. The caller sets them before the form loads, and Load passes them to the report
    ''' unchanged, Nothing included.
    ''' </summary>
    Public valQTaConto1_Entrata, valQTaConto2_Entrata, valQTaConto3_Entrata, valQTaConto4_Entrata, valQTaConto5_Entrata As String
    Public valQTaConto1_Uscita, valQTaConto2_Uscita, valQTaConto3_Uscita, valQTaConto4_Uscita, valQTaConto5_Uscita As String
    Public DescrizioneConto1, DescrizioneConto2, DescrizioneConto3, DescrizioneConto4, DescrizioneConto5 As String

    ''' <summary>
    ''' The totals are already formatted text, so the form does no arithmetic; each one goes
    ''' straight into its own report parameter.
    ''' </summary>
    Public valTotRicavo As String
    Public DSStampaSTatistiche As System.Data.DataSet
    Public DTStatistiche As DataTable
    ''' <summary>
    ''' Compared by exact, case-sensitive match with "PrezziIvati"; any other value, Nothing
    ''' included, sends "False" to the report.
    ''' </summary>
    Public strTipoPrezzo As String
    ''' <summary>
    ''' Must be "Acquistato", "Venduto" or "AcquistiEVendite"; with bitRaggruppa it chooses one of
    ''' six report layouts.
    ''' </summary>
    Public tipoMovim As String
    Public valTotQtaMerceEntrata As String
    Public valTotQtaMerceUscita As String
    Public valTotImportoMerceEntrata As String
    Public valTotImportoMerceUscita As String
    Public bitRaggruppa As Boolean

    ''' <summary>
    ''' Load runs once, when the form is first shown, so every public field must be set before then;
    ''' it builds the parameter list, binds the caller's table, picks the layout and renders it.
    ''' </summary>
    Private Sub FormStampaStatArt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim reportDataSource As ReportDataSource
        Dim reportFileName As String = Nothing
        Try
            Me.Icon = IconaProgramma()
            reportDataSource = New ReportDataSource()
            Dim parameters = New List(Of ReportParameter)
            If strTipoPrezzo = "PrezziIvati" Then
                parameters.Add(New ReportParameter("parPrezziIvati", CStr(True)))
            Else
                parameters.Add(New ReportParameter("parPrezziIvati", CStr(False)))
            End If
            ' Prices and totals get separate format strings, because each uses its own count of
            ' decimal places.
            parameters.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta)))
            parameters.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)))
            parameters.Add(New ReportParameter("par_TotQtaMerceEntrata", valTotQtaMerceEntrata))
            parameters.Add(New ReportParameter("par_TotQtaMerceUscita", valTotQtaMerceUscita))
            parameters.Add(New ReportParameter("par_TotImportoMerceEntrata", valTotImportoMerceEntrata))
            parameters.Add(New ReportParameter("par_TotImportoMerceUscita", valTotImportoMerceUscita))
            parameters.Add(New ReportParameter("par_TotRicavo", valTotRicavo))
            parameters.Add(New ReportParameter("parDescrizioneConto1", DescrizioneConto1))
            parameters.Add(New ReportParameter("parDescrizioneConto2", DescrizioneConto2))
            parameters.Add(New ReportParameter("parDescrizioneConto3", DescrizioneConto3))
            parameters.Add(New ReportParameter("parDescrizioneConto4", DescrizioneConto4))
            parameters.Add(New ReportParameter("parDescrizioneConto5", DescrizioneConto5))
            parameters.Add(New ReportParameter("parQtaEntrataConto1", valQTaConto1_Entrata))
            parameters.Add(New ReportParameter("parQtaEntrataConto2", valQTaConto2_Entrata))
            parameters.Add(New ReportParameter("parQtaEntrataConto3", valQTaConto3_Entrata))
            parameters.Add(New ReportParameter("parQtaEntrataConto4", valQTaConto4_Entrata))
            parameters.Add(New ReportParameter("parQtaEntrataConto5", valQTaConto5_Entrata))
            parameters.Add(New ReportParameter("parQtaUscitaConto1", valQTaConto1_Uscita))
            parameters.Add(New ReportParameter("parQtaUscitaConto2", valQTaConto2_Uscita))
            parameters.Add(New ReportParameter("parQtaUscitaConto3", valQTaConto3_Uscita))
            parameters.Add(New ReportParameter("parQtaUscitaConto4", valQTaConto4_Uscita))
            parameters.Add(New ReportParameter("parQtaUscitaConto5", valQTaConto5_Uscita))
            parameters.Add(New ReportParameter("par_Visualizzapan_ContiExtra", CStr(_AbilitaInStatistiche())))

            ' The table is bound before the Nothing check. A missing table still throws here, and
            ' the Catch block then reports it and closes the form.
            DTStatisticheBindingSource.DataSource = DTStatistiche
            If DTStatistiche Is Nothing Then
                Throw New InvalidOperationException("Non sono disponibili dati da stampare.")
            End If
            reportDataSource.Name = "DTStatistiche"
            reportDataSource.Value = DTStatisticheBindingSource
            ' Clearing first removes the designer-added source that points at the form's own empty
            ' DataSet1, so only the caller's table feeds the report under the name DTStatistiche.
            rptStatistiche.LocalReport.DataSources.Clear()
            rptStatistiche.LocalReport.DataSources.Add(reportDataSource)
            ' Detailed layouts print in landscape; grouped layouts keep the printer's default
            ' orientation. For example, bitRaggruppa False with tipoMovim "Venduto" selects
            ' rptStatArticoliDettVen.rdlc.
            If Not bitRaggruppa Then
                rptStatistiche.PrinterSettings.DefaultPageSettings.Landscape = True
                If tipoMovim = "Acquistato" Then
                    reportFileName = "rptStatArticoliDettAcq.rdlc"
                ElseIf tipoMovim = "Venduto" Then
                    reportFileName = "rptStatArticoliDettVen.rdlc"
                ElseIf tipoMovim = "AcquistiEVendite" Then
                    reportFileName = "rptStatArticoliDett.rdlc"
                End If
            Else
                If tipoMovim = "Acquistato" Then
                    reportFileName = "rptStatAcqRaggr.rdlc"
                ElseIf tipoMovim = "Venduto" Then
                    reportFileName = "rptStatVendRaggr.rdlc"
                ElseIf tipoMovim = "AcquistiEVendite" Then
                    reportFileName = "rptStatRaggr.rdlc"
                End If
            End If
            ' An unrecognised tipoMovim leaves reportFileName as Nothing, and nothing could then
            ' be rendered.
            If String.IsNullOrWhiteSpace(reportFileName) Then
                Throw New InvalidOperationException("Il tipo di report richiesto non e' valido.")
            End If
            ' Embedded resources are named after the assembly, so an assembly named
            ' GalsaNor gives "GalsaNor.rptStatRaggr.rdlc". Renaming the assembly or
            ' moving the .rdlc files changes the name needed here.
            rptStatistiche.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & reportFileName
            rptStatistiche.LocalReport.EnableExternalImages = True
            ' Parameters are set only after the layout is chosen, because they apply to the report
            ' definition then loaded. The same list goes to all six layouts, so each one must
            ' declare these parameter names.
            rptStatistiche.LocalReport.SetParameters(parameters)
            rptStatistiche.SetDisplayMode(DisplayMode.PrintLayout)
            rptStatistiche.ZoomMode = ZoomMode.Percent
            rptStatistiche.ZoomPercent = 100
            rptStatistiche.Dock = DockStyle.Fill
            rptStatistiche.RefreshReport()
        Catch ex As Exception
            ' Any failure during setup, such as missing data, a bad layout choice or a rejected
            ' parameter, ends up here, and the form closes rather than showing an empty viewer.
            MessageBox.Show("Errore durante la preparazione della stampa delle statistiche." & Environment.NewLine & ex.Message, "Stampa statistiche articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub
End Class
