Imports Microsoft.Reporting.WinForms

''' <summary>
''' Shows the stock-movement report in a local ReportViewer. The constructor stores the movement
''' list and the header and total strings, which arrive already formatted, replacing Nothing with
''' empty values. On Load, CaricaReport binds the list and these strings to the embedded report and
''' renders it. The movement count and the print time are the only values worked out here.
''' </summary>
Public Class FormReportMovimentiArticolo

    ''' <summary>
    ''' Replaced by an empty list when Nothing is passed, so the report renders with no rows and a
    ''' count of 0.
    ''' </summary>
    Private ReadOnly _movimenti As List(Of ReportMovimentoArticolo)
    Private ReadOnly _titoloReport As String
    Private ReadOnly _periodo As String
    Private ReadOnly _filtroMovimenti As String
    Private ReadOnly _articolo As String
    Private ReadOnly _qtaEntrate As String
    Private ReadOnly _importoEntrate As String
    Private ReadOnly _qtaUscite As String
    Private ReadOnly _importoUscite As String

    Private ReadOnly NomeFIleReport As String = "ReportMovimentiArticolo.rdlc"

    Public Sub New(movimenti As List(Of ReportMovimentoArticolo), titoloReport As String, periodo As String, filtroMovimenti As String, articolo As String, qtaEntrate As String, importoEntrate As String, qtaUscite As String, importoUscite As String)
        InitializeComponent()

        _movimenti = If(movimenti, New List(Of ReportMovimentoArticolo)())
        _titoloReport = If(titoloReport, "")
        _periodo = If(periodo, "")
        _filtroMovimenti = If(filtroMovimenti, "")
        _articolo = If(articolo, "")
        _qtaEntrate = If(qtaEntrate, "")
        _importoEntrate = If(importoEntrate, "")
        _qtaUscite = If(qtaUscite, "")
        _importoUscite = If(importoUscite, "")
    End Sub

    Private Sub FormReportMovimentiArticolo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CaricaReport()
    End Sub

    Private Sub CaricaReport()
        Try
            ReportViewer1.ProcessingMode = ProcessingMode.Local
            ' Cleared first so a second call does not bind the list twice.
            ReportViewer1.LocalReport.DataSources.Clear()
            ' The report must be embedded under the assembly name plus the file name, e.g.
            ' "MyApp.ReportMovimentiArticolo.rdlc" for an assembly named MyApp.
            ReportViewer1.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & NomeFIleReport

            ' The data source name must match the dataset name in the report definition.
            ReportViewer1.LocalReport.DataSources.Add(
                New ReportDataSource("dsMovimentiArticolo", _movimenti)
            )

            ' Names must match the parameters declared in the report, and pDataStampa records when
            ' the form loaded.
            Dim parametri As New List(Of ReportParameter) From {
                New ReportParameter("pTitoloReport", _titoloReport),
                New ReportParameter("pPeriodo", _periodo),
                New ReportParameter("pFiltroMovimenti", _filtroMovimenti),
                New ReportParameter("pArticolo", _articolo),
                New ReportParameter("pDataStampa", DateTime.Now.ToString("dd/MM/yyyy HH:mm")),
                New ReportParameter("pTotaleMovimenti", _movimenti.Count.ToString()),
                New ReportParameter("pQtaEntrate", _qtaEntrate),
                New ReportParameter("pImportoEntrate", _importoEntrate),
                New ReportParameter("pQtaUscite", _qtaUscite),
                New ReportParameter("pImportoUscite", _importoUscite)
            }

            ReportViewer1.LocalReport.SetParameters(parametri)
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' A failure such as a missing resource or an unknown parameter is only shown to the
            ' user, and the viewer stays empty.
            MessageBox.Show(
                "Errore durante il caricamento del report:" & vbCrLf & ex.Message,
                "Report movimenti articolo",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )
        End Try
    End Sub

End Class
