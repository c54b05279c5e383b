''' <summary>
''' Report preview form for the item list; callers supply the data and totals through fd, and the
''' viewer reads them through the designer's binding source.
''' </summary>
Public Class StampaElencoArt

    ''' <summary>
    ''' On load the viewer renders with whatever the binding source holds at that moment; fd
    ''' refreshes it again once data is supplied.
    ''' </summary>
    Private Sub StampaElencoArt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-- Carica l'icona del programma -----------------------------------------------------------------------------------
        Me.Icon = IconaProgramma()
        rptElencoArticoli.RefreshReport()

    End Sub
    ''' <summary>
    ''' Expects a dataset containing an ARTICOLI table plus both totals already formatted as text,
    ''' passed to the report parameters of the same meaning.
    ''' </summary>
    Public Sub fd(ByVal espStampaArt As DataSet,
                  ByVal valTotQtaDisponibile As String,
                  ByVal TotValoreTotale As String)
        '-- Visualizzo la form di attesa -----------------------------------------------------------------------------------
        Try
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            '-- Creo una lista in cui mettere tutti i parametri da passare al report
            Dim listaParReport As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            '-- Elenco di tutti i parametri da passare al report
            listaParReport.Add(New Microsoft.Reporting.WinForms.ReportParameter("parTotQtaDisponibile", valTotQtaDisponibile))
            listaParReport.Add(New Microsoft.Reporting.WinForms.ReportParameter("parTotValoreTotale", TotValoreTotale))
            ' The resource name is built from the product name, so it resolves only while that
            ' matches the namespace prefix of the embedded report.
            Me.rptElencoArticoli.LocalReport.ReportEmbeddedResource = Application.ProductName & ".rptElencoArticoli.rdlc"
            Me.rptElencoArticoli.LocalReport.EnableExternalImages = True

            '-- Imposto l'Orientamento a landscape
            Me.rptElencoArticoli.PrinterSettings.DefaultPageSettings.Landscape = True
            '-- Imposto questo DS come Data Source per il report
            Me.ARTICOLIBindingSource.DataSource = espStampaArt
            ' Selects the ARTICOLI table of the new dataset; the report's DataSet1 source reads
            ' through this binding source.
            Me.ARTICOLIBindingSource.DataMember = "ARTICOLI"

            '-- Imposto i parametri al report 
            Me.rptElencoArticoli.LocalReport.SetParameters(listaParReport)
            '-- Eseguo il Preview del report
            Me.rptElencoArticoli.RefreshReport()

            '-- Chiudo la form di attesa
            Me.Cursor = Cursors.Default

            Attendere.Close()

        Catch ex As Exception
            ' Any error ends here without being rethrown; the Finally block repeats the cleanup so
            ' the wait window and cursor are reset on every path.
            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
            End If
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
