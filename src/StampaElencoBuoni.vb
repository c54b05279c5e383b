Imports Microsoft.Reporting.WinForms

Public Class StampaElencoBuoni

    Private Sub StampaElencoBuoni_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it is closed.
        MyBase.Dispose()
    End Sub

    Private Sub _Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
    End Sub

    Sub fk(dsElencoBuoni As DataSet)
        Dim strFileName As String
        Dim listaParam As New List(Of ReportParameter)

        strFileName = "StampaElencoBarcode.rdlc"

        ' The caller's DataSet must contain a table named TabRegBuonoAcquisti, because the report
        ' data source set in the designer reads this binding source.
        Me.TabElencoBarcodeBindingSource.DataSource = dsElencoBuoni
        Me.TabElencoBarcodeBindingSource.DataMember = "TabRegBuonoAcquisti"

        ' The parameter list is empty, so the report receives no parameters.
        rptElencoBarcode.LocalReport.SetParameters(listaParam)
        rptElencoBarcode.PrinterSettings.DefaultPageSettings.Landscape = True
        ' The resource name is the assembly name followed by the .rdlc file name.
        rptElencoBarcode.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & strFileName

        rptElencoBarcode.RefreshReport()

    End Sub
End Class
