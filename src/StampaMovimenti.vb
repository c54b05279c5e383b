' Builds a warehouse-movement report from a prepared data set and totals computed by the caller,
' and provides a helper that pulls numbers out of free text. StampaMovimentiMagazzino shows a wait
' form and turns the quantities and amounts into report parameters. It then picks one of two
' embedded layouts, binds the MovimentazioneArticoli table and refreshes the viewer. Any exception
' closes the wait form, restores the cursor and is shown in a message box instead of propagating
' to the caller.
Imports Microsoft.Reporting.WinForms
Imports System.Text.RegularExpressions

Public Class StampaMovimenti
    Private Sub StampaMovimenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma

    End Sub

    ''' <summary>
    ''' Returns each run of digits, optionally followed by a dot or comma and more digits, as a
    ''' Decimal in text order; for "pz 12,5 e 3" the matches are "12,5" and "3". Conversion follows
    ''' the current culture, which decides how the separator is read, and a minus sign is never
    ''' captured.
    ''' </summary>
    Function ExtractDecimalValues(Text As String) As List(Of Decimal)
        Dim dCollection As New List(Of Decimal)
        Dim regex As New System.Text.RegularExpressions.Regex("\d+([.,]\d+)?")

        Dim DecValueString As String = String.Empty
        Dim strCollection As MatchCollection = regex.Matches(Text)
        For Each m As Match In strCollection
            DecValueString = Convert.ToDecimal(m.Value.ToString().Trim)
            dCollection.Add(DecValueString)
        Next
        Return dCollection
    End Function

    Sub StampaMovimentiMagazzino(DSFiltraMovimenti As DataSet, PrzIvati As Boolean, valQtaCaricataAcquistata As Decimal, valQtaScaricataVenduta As Decimal, valQtaCaricataPerSpostamento As Decimal, valQtaScaricataPerSpostamento As Decimal, valQtaCaricataPerRettifica As Decimal, valQtaScaricataPerRettifica As Decimal, valImpTotVenduto As Decimal, valImpTotAcquistato As Decimal, valImpTotVendutoIvato As Decimal, valImpTotAcquistatoIvato As Decimal, bitStampaNota As Boolean)
        Try
            Dim stringaReport As String
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()
            Dim reportDataSource1 As New ReportDataSource()
            '*** PARAMETRI
            Dim Parametri As New List(Of ReportParameter)
            Parametri.Add(New ReportParameter("par_QtaCaricataAcquistata", valQtaCaricataAcquistata))
            Parametri.Add(New ReportParameter("par_QtaScaricataVenduta", valQtaScaricataVenduta))
            ' Net movement is loads minus unloads, so 50 loaded and 30 sold give 20; transfers and
            ' adjustments are passed separately and are not part of this difference.
            Parametri.Add(New ReportParameter("par_DiffCaricoScarico", valQtaCaricataAcquistata - valQtaScaricataVenduta))
            Parametri.Add(New ReportParameter("par_QtaCaricataPerSpostamento", valQtaCaricataPerSpostamento))
            Parametri.Add(New ReportParameter("par_QtaScaricataPerSpostamento", valQtaScaricataPerSpostamento))
            Parametri.Add(New ReportParameter("par_QtaCaricataPerRettifica", valQtaCaricataPerRettifica))
            Parametri.Add(New ReportParameter("par_QtaScaricataPerRettifica", valQtaScaricataPerRettifica))

            ' Amount totals are sent as strings already formatted with two decimals in the current
            ' currency style, unlike the quantities above, which are passed raw.
            Parametri.Add(New ReportParameter("par_ImpTotVenduto", Format(valImpTotVenduto, RicavaFormattazioneNumeri(2, _TipoValuta))))
            Parametri.Add(New ReportParameter("par_ImpTotAcquistato", Format(valImpTotAcquistato, RicavaFormattazioneNumeri(2, _TipoValuta))))
            Parametri.Add(New ReportParameter("par_ImpTotVendutoIvato", Format(valImpTotVendutoIvato, RicavaFormattazioneNumeri(2, _TipoValuta))))
            Parametri.Add(New ReportParameter("par_ImpTotAcquistatoIvato", Format(valImpTotAcquistatoIvato, RicavaFormattazioneNumeri(2, _TipoValuta))))
            Parametri.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta)))          'NumDec Singolo Prz.
            Parametri.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(2, _TipoValuta)))                         'NumDec Totale
            Parametri.Add(New ReportParameter("par_PrzIvati", PrzIvati))           'True -> Mostra prezzi IVATI
            If PrzIvati Then
                ' Stock value uses the VAT-inclusive or net totals to match PrzIvati, so 1000
                ' bought minus 400 sold gives 600, formatted with two decimals.
                Parametri.Add(New ReportParameter("par_ValoreInDeposito", Format(valImpTotAcquistatoIvato - valImpTotVendutoIvato, RicavaFormattazioneNumeri(2, _TipoValuta))))
            Else
                Parametri.Add(New ReportParameter("par_ValoreInDeposito", Format(valImpTotAcquistato - valImpTotVenduto, RicavaFormattazioneNumeri(2, _TipoValuta))))
            End If

            If bitStampaNota Then
                'Include le note degli articoli
                stringaReport = "rptMovimenti2.rdlc"
            Else
                stringaReport = "rptMovimenti1.rdlc"
            End If


            MovimentazioneArticoliBindingSource.DataSource = DSFiltraMovimenti
            MovimentazioneArticoliBindingSource.DataMember = "MovimentazioneArticoli"
            ' The layout is loaded by embedded resource name, namespace prefix plus file name, so
            ' renaming either .rdlc file changes what must be written here.
            rptStampMovimenti.LocalReport.ReportEmbeddedResource = "GalsaNor." & stringaReport
            rptStampMovimenti.LocalReport.EnableExternalImages = True
            rptStampMovimenti.PrinterSettings.DefaultPageSettings.Landscape = True
            rptStampMovimenti.SetDisplayMode(DisplayMode.PrintLayout)
            rptStampMovimenti.ZoomMode = ZoomMode.Percent
            rptStampMovimenti.ZoomPercent = 75

            rptStampMovimenti.Dock = DockStyle.Fill
            rptStampMovimenti.Name = "MovimentazioneArticoli"
            reportDataSource1.Value = MovimentazioneArticoliBindingSource
            rptStampMovimenti.LocalReport.DataSources.Add(reportDataSource1)

            rptStampMovimenti.Name = "rptStampMovimenti"


            '*** PASSO DEI PARAMETRI
            rptStampMovimenti.LocalReport.SetParameters(Parametri)
            ' Rendering comes only after the layout, data source and parameters are all set, so
            ' the refresh uses all of them together.
            rptStampMovimenti.RefreshReport()
            Me.Cursor = Cursors.Default
            Attendere.Close()
        Catch ex As Exception
            ' The wait form is closed only if it is still open, because the failure may occur
            ' before it is shown or after it has already been closed.
            If VerificaFormAperto("Attendere") Then Attendere.Close()
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

End Class
