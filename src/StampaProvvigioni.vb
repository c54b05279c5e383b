Imports Microsoft.Reporting
Imports System.Reflection
Imports Microsoft.Reporting.WinForms

''' <summary>
''' The caller fills DSElencoProvv with an "ElencoProvvigioni" table and sets the two totals,
''' strPeriodo and bitstampaRaggr; within this class these fields are read only when
''' FiltraStampaProvv or FiltraStampaArtVendutiPerAgente runs.
''' </summary>
Public Class StampaProvvigioni

    ''' <summary>
    ''' A new viewer is created on every call to FiltraStampaArtVendutiPerAgente and added to
    ''' panReport alongside the designer's rptElencoProvv.
    ''' </summary>
    Private WithEvents rptFattura As ReportViewer
    Public DSElencoProvv As New DataSet
    ''' <summary>
    ''' Both totals reach the report as text through CStr, which follows the current culture: 1234.5
    ''' becomes "1234,5" under an Italian culture.
    ''' </summary>
    Public ValTotLiquidate As Decimal
    Public valTotDaLiquidare As Decimal
    ''' <summary>
    ''' False selects the landscape StampaElencoProvvigioni.rdlc; True selects the portrait
    ''' StampaProvvRaggr.rdlc.
    ''' </summary>
    Public bitstampaRaggr As Boolean
    Public strPeriodo As String

    ''' <summary>
    ''' Refreshes the viewer with whatever report and parameters are set at that moment, then runs
    ''' the forced collection in DisposeMe.
    ''' </summary>
    Private Sub StampaProvvigioni_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        If rptElencoProvv.Visible = True Then
            rptElencoProvv.RefreshReport()
        End If
        DisposeMe()
    End Sub
    

    ''' <summary>
    ''' Each tick rebuilds every parameter and reloads the report, because parameters are only ever
    ''' set in FiltraStampaProvv.
    ''' </summary>
    Private Sub chk_Agente_Click(sender As System.Object, e As System.EventArgs) Handles chk_Agente.Click
        Call FiltraStampaProvv()
    End Sub

    Private Sub chk_Cliente_Click(sender As System.Object, e As System.EventArgs) Handles chk_Cliente.Click
        FiltraStampaProvv()
    End Sub

    Private Sub chkTotImponibileDOc_Click(sender As Object, e As EventArgs) Handles chkTotImponibileDOc.Click
        Call FiltraStampaProvv()
    End Sub


    ''' <summary>
    ''' Adds a second viewer showing ArticoliPerAgente.rdlc, fed from the same rows, with only the
    ''' period as a parameter. On error the cursor and wait form are restored and the message is
    ''' shown.
    ''' </summary>
    Public Sub FiltraStampaArtVendutiPerAgente()
        Try
            Me.Cursor = Cursors.WaitCursor
            My.Forms.Attendere.Show()

            Dim myStampaReport As String = "ArticoliPerAgente.rdlc"
            Dim MyReportParameters As New List(Of ReportParameter)
            ' Rebinds the source from its designer member "DTArticoliPerAgente" to the
            ' "ElencoProvvigioni" table of DSElencoProvv.
            DTArticoliPerAgenteBindingSource.DataSource = DSElencoProvv
            DTArticoliPerAgenteBindingSource.DataMember = "ElencoProvvigioni"

            Dim MyReportDataSourceV As New ReportDataSource
            MyReportParameters.Add(New ReportParameter("par_Periodo", strPeriodo))

            rptFattura = New ReportViewer
            rptFattura.Dock = DockStyle.Fill

            MyReportDataSourceV.Name = "DSArticoliPerAgente"
            MyReportDataSourceV.Value = DTArticoliPerAgenteBindingSource

            rptFattura.LocalReport.DataSources.Add(MyReportDataSourceV)
            rptFattura.LocalReport.ReportEmbeddedResource = Nothing

            rptFattura.Location = New System.Drawing.Point(0, 0)
            rptFattura.Name = "rptFattura"
            rptFattura.Size = New System.Drawing.Size(832, 518)
            rptFattura.TabIndex = 2

            ' The resource name is the assembly name, a dot, then the file name, for example
            ' "GalsaNor.ArticoliPerAgente.rdlc", the same pattern the designer uses for
            ' StampaElencoProvvigioni.rdlc.
            rptFattura.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & myStampaReport

            rptFattura.LocalReport.EnableExternalImages = True
            rptFattura.SetDisplayMode(DisplayMode.PrintLayout)
            rptFattura.PrinterSettings.DefaultPageSettings.Landscape = True

            panReport.Controls.Add(rptFattura)
            rptFattura.LocalReport.SetParameters(MyReportParameters)

            rptFattura.RefreshReport()

            Me.Cursor = Cursors.Default
            My.Forms.Attendere.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            My.Forms.Attendere.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub FiltraStampaProvv()
        Try
            Me.Cursor = Cursors.WaitCursor
            My.Forms.Attendere.Show()

            Dim myStampaReport As String
            Dim MyReportParameters As New List(Of ReportParameter)
            Dim NoStampaNomeAgente As Boolean
            Dim NoStampaNomeCliente As Boolean
            Dim NoStampaTotImponibileDoc As Boolean

            ' The flags are inverted: a checked box sends "False" and an unchecked one sends
            ' "True", so ticking chk_Agente gives par_stampaAgente = "False".
            If chk_Agente.Checked Then
                NoStampaNomeAgente = False
            Else
                NoStampaNomeAgente = True
            End If

            If chk_Cliente.Checked Then
                NoStampaNomeCliente = False
            Else
                NoStampaNomeCliente = True
            End If

            If chkTotImponibileDOc.Checked Then
                NoStampaTotImponibileDoc = False
            Else
                NoStampaTotImponibileDoc = True
            End If

            MyReportParameters.Add(New ReportParameter("par_Periodo", strPeriodo))
            MyReportParameters.Add(New ReportParameter("par_stampaAgente", CStr(NoStampaNomeAgente)))
            MyReportParameters.Add(New ReportParameter("par_stampaCliente", CStr(NoStampaNomeCliente)))
            MyReportParameters.Add(New ReportParameter("par_stampaTotImponibile", CStr(NoStampaTotImponibileDoc)))
            ' Prices and document totals get separate format strings, built from SQL_intNumDecPrz
            ' and SQL_intNumDecTotDoc respectively, each with _TipoValuta.
            MyReportParameters.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta)))
            MyReportParameters.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)))
            MyReportParameters.Add(New ReportParameter("par_ValTotDaLiquidare", CStr(valTotDaLiquidare)))
            MyReportParameters.Add(New ReportParameter("par_ValTotLiquidate", CStr(ValTotLiquidate)))

            'assegniamo la sorgente dati al report
            ElencoProvvigioniBindingSource.DataSource = DSElencoProvv
            ElencoProvvigioniBindingSource.DataMember = "ElencoProvvigioni"

            If bitstampaRaggr = False Then
                myStampaReport = "StampaElencoProvvigioni.rdlc"
                rptElencoProvv.PrinterSettings.DefaultPageSettings.Landscape = True
            Else
                myStampaReport = "StampaProvvRaggr.rdlc"
                rptElencoProvv.PrinterSettings.DefaultPageSettings.Landscape = False
            End If

            rptElencoProvv.SetDisplayMode(DisplayMode.PrintLayout)

            ' Zoom is reset to 75 percent on every call, replacing any zoom the user chose.
            rptElencoProvv.ZoomMode = ZoomMode.Percent
            rptElencoProvv.ZoomPercent = 75

            rptElencoProvv.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & myStampaReport
            ' Parameters are applied to the report definition just assigned above.
            rptElencoProvv.LocalReport.SetParameters(MyReportParameters)
            rptElencoProvv.RefreshReport()
            Me.Cursor = Cursors.Default
            My.Forms.Attendere.Close()

        Catch ex As Exception
            ' As with the articles report, an error here is also shown to the user after the cursor
            ' and wait form are restored.
            Me.Cursor = Cursors.Default
            My.Forms.Attendere.Close()
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Forces two full collections around the wait for finalizers and removes this form from the
    ''' finalization queue; Load calls it while the form is still open.
    ''' </summary>
    Public Sub DisposeMe()
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        System.GC.SuppressFinalize(Me)
        System.GC.Collect()
    End Sub

End Class
