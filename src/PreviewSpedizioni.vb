Imports Microsoft.Reporting.WinForms

Public Class PreviewSpedizioni
    ''' <summary>
    ''' ds must be assigned before the form is shown and must contain a table named
    ''' TabViaggiSpedizioni, which PreviewStampa binds as the report's DSSpedizioni data.
    ''' </summary>
    Public ds As DataSet
    ''' <summary>
    ''' The totals arrive from the caller as strings and go to the report unchanged as the par_Tot
    ''' parameters.
    ''' </summary>
    Public valTotTariffa, valTotSaldato, valTotResiduo, valTotCompensi, valTotSaldatoCompensi, valTotCompensoResiduo As String

    ''' <summary>
    ''' Disposing on close releases the viewer and binding source, so this form instance can't be
    ''' shown again once it closes.
    ''' </summary>
    Private Sub PreviewSpedizioni_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub PreviewSpedizioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        Me.WindowState = FormWindowState.Maximized

        Call PreviewStampa()
    End Sub

    ''' <summary>
    ''' Each click rebuilds the whole parameter list and refreshes the report, so
    ''' par_MostraTotCompensi always follows the box, which starts checked.
    ''' </summary>
    Private Sub chkMostraPagCompensi_Click(sender As Object, e As EventArgs) Handles chkMostraPagCompensi.Click
        Call PreviewStampa()
    End Sub


    Private Sub PreviewStampa()
        Dim pram As New List(Of ReportParameter)
        Dim nomeReport As String

        ' Dichiarazione parametri
        nomeReport = "rptElencoSpedizioni.rdlc"

        pram.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        ' CStr turns the Boolean into the text True or False, and the report receives that text as
        ' the parameter value.
        If chkMostraPagCompensi.Checked Then
            pram.Add(New ReportParameter("par_MostraTotCompensi", CStr(True)))
        Else
            pram.Add(New ReportParameter("par_MostraTotCompensi", CStr(False)))
        End If

        pram.Add(New ReportParameter("par_TotTariffa", valTotTariffa))
        pram.Add(New ReportParameter("par_TotSaldato", valTotSaldato))
        pram.Add(New ReportParameter("par_TotResiduo", valTotResiduo))
        pram.Add(New ReportParameter("par_TotCompensi", valTotCompensi))
        pram.Add(New ReportParameter("par_TotSaldatoCompensi", valTotSaldatoCompensi))
        pram.Add(New ReportParameter("par_TotCompensoResiduo", valTotCompensoResiduo))

        Class_SpedizioniBindingSource.DataSource = ds
        Class_SpedizioniBindingSource.DataMember = "TabViaggiSpedizioni"
        Me.ReportViewer1.LocalReport.SetParameters(pram)
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 110
        Me.ReportViewer1.PrinterSettings.DefaultPageSettings.Landscape = True

        ' The resource name is rebuilt from the assembly name and replaces the one set in the
        ' designer, so the .rdlc must be embedded as AssemblyName.rptElencoSpedizioni.rdlc.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & nomeReport
        ReportViewer1.RefreshReport()
    End Sub
End Class
