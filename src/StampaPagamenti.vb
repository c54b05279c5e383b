Imports Microsoft.Reporting.WinForms

''' <summary>
''' Report form that shows TabPagamenti rows through the rptPagamenti ReportViewer;
''' StampaRiepilogoPagamenti fills and renders it and picks the report from the owner form's name.
''' </summary>
Public Class StampaPagamenti

    ''' <summary>
    ''' Disposing on close releases the viewer and the designer components container, so this
    ''' instance cannot be shown again once closed.
    ''' </summary>
    Private Sub StampaPagamenti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    ''' <summary>
    ''' Replaces the icon loaded from the form's resources with the program-wide one.
    ''' </summary>
    Private Sub StampaPagamenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma

    End Sub

    ''' <summary>
    ''' Owner must be set before the call: a form named SituazionePagamenti selects
    ''' StampaPagamenti.rdlc and FrmSituazioneAssegni selects StampaAssegni.rdlc. The two groups of
    ''' totals, suffixes A and D, each carry total, settled and remainder amounts.
    ''' </summary>
    Sub StampaRiepilogoPagamenti(ByVal selStampaRiepilogo As DataSet, ByVal valTotImportoA As Decimal, ByVal valSaldateA As Decimal, _
                                 ByVal valResiduoA As Decimal, ByVal valTotIMportoD As Decimal, ByVal vaSaldateD As Decimal, ByVal valResiduoD As Decimal)

        Dim rptName As String
        Dim listRptParameter As New List(Of ReportParameter)

        '----------------------------------------
        '----- CARICO PARAMETRI NEL REPORT ------
        '----------------------------------------

        If Owner.Name = "SituazionePagamenti" Then
            rptName = "StampaPagamenti.rdlc"
        ElseIf Owner.Name = "FrmSituazioneAssegni" Then
            rptName = "StampaAssegni.rdlc"
        End If

        '------------------------------------
        '----- Formattazione Totali -----
        Dim numFormat As String
        ' The format text from RicavaFormattazioneNumeri goes to the report as par_FormattaTotali,
        ' so all totals share one number format.
        numFormat = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        listRptParameter.Add(New ReportParameter("par_FormattaTotali", numFormat))
        '------------------------------------

        listRptParameter.Add(New ReportParameter("par_TotImportoA", valTotImportoA))
        listRptParameter.Add(New ReportParameter("par_SaldateA", valSaldateA))
        listRptParameter.Add(New ReportParameter("par_ResiduoA", valResiduoA))

        listRptParameter.Add(New ReportParameter("par_TotImportoD", valTotIMportoD))
        listRptParameter.Add(New ReportParameter("par_SaldateD", vaSaldateD))
        listRptParameter.Add(New ReportParameter("par_ResiduoD", valResiduoD))

        ' The DataSet must contain a table named TabPagamenti, the same name the report data
        ' source uses.
        TabPagamentiBindingSource.DataSource = selStampaRiepilogo
        TabPagamentiBindingSource.DataMember = "TabPagamenti"

        '------------------------------------------------------
        '----- STAMPA IN FORMATO ORIZZONTALE (LANDSCAPE) ------
        '------------------------------------------------------
        rptPagamenti.PrinterSettings.DefaultPageSettings.Landscape = True

        '----- RILEVO IL PERCORSO DELL'ESEGUIBILE PER CARICARE IL REPORT -----
        Dim applicationname As String = My.Application.Info.AssemblyName
        ' The resource name is the assembly name plus the file; e.g. assembly GalsaNor with
        ' StampaAssegni.rdlc gives GalsaNor.StampaAssegni.rdlc.
        rptPagamenti.LocalReport.ReportEmbeddedResource = applicationname & "." & rptName

        rptPagamenti.LocalReport.SetParameters(listRptParameter)

        '----- AGGIORNA IL REPORT E VISUALIZZA -----
        rptPagamenti.RefreshReport()

    End Sub


End Class
