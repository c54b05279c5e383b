Public Class StampaVB

    Private _bitStampaPrezziIvati As Integer
    Private _intIDocumento As Integer

    Public Sub New(intIDDoc As Integer, bitStampaPrzIvati As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _bitStampaPrezziIvati = bitStampaPrzIvati
        _intIDocumento = intIDDoc
        ' Setting Checked raises CheckedChanged only when the value differs from the unchecked
        ' default, so a True argument already builds the report here; with False the report is
        ' built only by a later call to Stampa_VB or a toggle.
        opzStampaPrzIvati.Checked = _bitStampaPrezziIvati

    End Sub

    Private Sub StampaVB_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        DisposeMe()
    End Sub

    Private Sub StampaVB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '*** carico l'icona del programma ***
        Me.Icon = IconaProgramma()

    End Sub

    Public Sub DisposeMe()

        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()

    End Sub

    ''' <summary>
    ''' Stores -1 or 0 to match the integer value of a VB Boolean, then rebuilds the report with the
    ''' layout taken from the saved setting.
    ''' </summary>
    Private Sub opzStampaPrzIvati_CheckedChanged(sender As Object, e As EventArgs) Handles opzStampaPrzIvati.CheckedChanged

        If opzStampaPrzIvati.Checked = False Then
            _bitStampaPrezziIvati = 0
        Else
            _bitStampaPrezziIvati = -1
        End If

        Call Stampa_VB()

    End Sub

    Private Sub btnRefreshReport_Click(sender As Object, e As EventArgs) Handles btnRefreshReport.Click
        ' Any value other than 0 makes Stampa_VB read the layout from the combo box instead of the
        ' saved setting.
        Dim refresh As Integer = 1
        Call Stampa_VB(refresh)
    End Sub

    Public Sub Stampa_VB(Optional refreshPrint As Integer = 0)

        Try
            Dim layoutSelected As String

            ' On the first build the saved layout drives the combo; an unrecognised saved value
            ' leaves the combo as it is but is still passed on as par_LayoutMode.
            If refreshPrint = 0 Then
                layoutSelected = _VisStatoCampoTesto("LayoutPrintMode", "")

                If layoutSelected = "WithImage" Then
                    Me.cmbLayoutPrint.SelectedIndex = 0
                ElseIf layoutSelected = "GridOnly" Then
                    Me.cmbLayoutPrint.SelectedIndex = 1
                End If

            ElseIf Me.cmbLayoutPrint.SelectedIndex = 0 Then
                layoutSelected = "WithImage"
            Else
                layoutSelected = "GridOnly"
            End If

            Dim parameters As New Object
            ' The stored integer is turned back into a Boolean, so both -1 and any other non-zero
            ' value mean VAT-inclusive prices.
            parameters = Parametri_StampaVBanco(_intIDocumento, _bitStampaPrezziIvati <> 0)

            rptVenditaBanco.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            rptVenditaBanco.Dock = DockStyle.Fill

            ' The detail data is reloaded on every call, so a refresh also shows changes to the
            ' document rows.
            TabDocumenti_DettaglioBindingSource.DataSource = DSDettaglioDoc(_intIDocumento)
            TabDocumenti_DettaglioBindingSource.DataMember = "TabDocumenti_Dettaglio"

            ' ** stampo **
            Dim rptName As String

            ' The two hide settings choose one of four layouts, e.g. hidden header with visible
            ' totals gives VbNoInt.rdlc, and both hidden gives VbNoIntNoTot.rdlc.
            If _NascondiIntestazioneAziendaInVB() = True And _NascondiTotIvatiInStampaVB() = False Then
                rptName = "VbNoInt.rdlc"
            ElseIf _NascondiIntestazioneAziendaInVB() = False And _NascondiTotIvatiInStampaVB() = True Then
                rptName = "VbNoTot.rdlc"
            ElseIf _NascondiIntestazioneAziendaInVB() = True And _NascondiTotIvatiInStampaVB() = True Then
                rptName = "VbNoIntNoTot.rdlc"
            Else
                rptName = "StampaVenditaBanco.rdlc"
            End If

            ' Every branch swaps to the same variant when _StampaTipoReport is true, so the hide
            ' settings then reach the report only through the parameters below.
            Select Case rptName
                Case "StampaVenditaBanco.rdlc"
                    If _StampaTipoReport("Solvorio") = True Then
                        rptName = "Solvorio_VenditaBanco.rdlc"
                    End If

                Case "VbNoInt.rdlc"
                    If _StampaTipoReport("Solvorio") = True Then
                        rptName = "Solvorio_VenditaBanco.rdlc"
                    End If

                Case "VbNoIntNoTot.rdlc"
                    If _StampaTipoReport("Solvorio") = True Then
                        rptName = "Solvorio_VenditaBanco.rdlc"
                    End If

                Case "VbNoTot.rdlc"
                    If _StampaTipoReport("Solvorio") = True Then
                        rptName = "Solvorio_VenditaBanco.rdlc"
                    End If

            End Select

            ' The resource name is the assembly name, a dot and the file name, as in the
            ' designer's "GalsaNor.StampaVenditaBanco.rdlc".
            rptVenditaBanco.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & rptName

            rptVenditaBanco.LocalReport.EnableExternalImages = True

            ' Despite the par_Vis names, these pass the hide settings as "True" or "False" text.
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_VisIntestazioneAzienda", CStr(_NascondiIntestazioneAziendaInVB())))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_VisTotaliIvato", CStr(_NascondiTotIvatiInStampaVB())))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))

            Dim decColli As Integer
            ' An empty setting means 0 decimals; text CInt cannot convert throws and ends in the
            ' message box, with no report shown.
            If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
                decColli = 0
            Else
                decColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
            End If
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(decColli, Nothing)))


            Dim decSconti As Integer
            If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
                decSconti = 0
            Else
                decSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
            End If
            ' Unlike the other formatting parameters, this one passes the bare decimal count
            ' rather than a format from RicavaFormattazioneNumeri.
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_FormattaSconti", CStr(decSconti)))


            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_LayoutMode", layoutSelected))

            ' Parameters are set after the report definition is chosen, because they are applied
            ' to the report currently loaded.
            rptVenditaBanco.LocalReport.SetParameters(parameters)


            rptVenditaBanco.Visible = True
            rptVenditaBanco.RefreshReport()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
