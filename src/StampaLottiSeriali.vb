Imports Microsoft.Reporting.WinForms

''' <summary>
''' Shows one of two full-window report viewers that the designer binds to one shared binding
''' source. StampaLottiESeriali must be called after the form is created: it rebinds that source to
''' the caller's dataset, sets the report parameters and shows only the chosen viewer.
''' </summary>
Public Class StampaLottiSeriali

    Private Sub StampaLottiSeriali_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub

    ''' <summary>
    ''' The value 2 selects the lot and expiry report; any other value selects the serial-number
    ''' report.
    ''' </summary>
    Sub StampaLottiESeriali(DSSituazLottiSeriali As DataSet, intTipologiaArt As Integer, DescrLotto As String, visCausale As Boolean)
        Dim parReport As New List(Of ReportParameter)
        If visCausale = True Then parReport.Add(New ReportParameter("par_VisCausale", True)) Else parReport.Add(New ReportParameter("par_VisCausale", False))
        parReport.Add(New ReportParameter("par_NomeLotto", DescrLotto))

        If intTipologiaArt = 2 Then
            rptLottiEScadenza.Visible = True
            rptArtConSeriali.Visible = False
            DTLottiSerialiBindingSource.DataSource = DSSituazLottiSeriali
            ' The caller's dataset must hold a table named MovimentazioneArticoli.
            DTLottiSerialiBindingSource.DataMember = "MovimentazioneArticoli"
            rptLottiEScadenza.LocalReport.SetParameters(parReport)
            rptLottiEScadenza.RefreshReport()
        Else
            rptLottiEScadenza.Visible = False
            rptArtConSeriali.Visible = True
            DTLottiSerialiBindingSource.DataSource = DSSituazLottiSeriali
            DTLottiSerialiBindingSource.DataMember = "MovimentazioneArticoli"
            rptArtConSeriali.LocalReport.SetParameters(parReport)
            rptArtConSeriali.RefreshReport()
        End If
    End Sub

End Class
