' Fills an inventory report from a query supplied by the caller and labels it with the period,
' price mode, valuation, company name and VAT number. StampaFiltroInventario builds every report
' parameter first. It then runs the query into a table named ARTICOLI, binds that table to the
' form's binding source, applies the parameters and refreshes the viewer. The caller's SQL must
' return the columns the report's dataset expects.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Public Class FrmStampaInventario
    Private Sub FrmStampaInventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub
    Sub StampaFiltroInventario(sql As String, strPeriodoRiferimento As String, bitStampaPrzIvati As Boolean, strValorizzazione As String)
        Dim Parametri As New List(Of ReportParameter)
        'PARAMETRI REPORT
        Parametri.Add(New ReportParameter("par_PeriodoRiferimento", "Periodo riferimento - " & strPeriodoRiferimento))
        Parametri.Add(New ReportParameter("par_PrzIvati", bitStampaPrzIvati))
        Parametri.Add(New ReportParameter("par_Costo", strValorizzazione))
        ' The effective-cost flag is the inverse of the licence check: when
        ' AbilitaPerCodiceLicenza returns True the parameter is passed as False.
        If AbilitaPerCodiceLicenza() = True Then
            Parametri.Add(New ReportParameter("par_bitMostraCostoEffettivo", False))
        Else
            Parametri.Add(New ReportParameter("par_bitMostraCostoEffettivo", True))
        End If

        Dim DatiAzienda As String = ""
        Dim Denominazione As String = cl.sqlScalar_str("SELECT Denominazione FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        Dim strPartitaIva As String = cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
        ' The VAT suffix is appended only when Len2 accepts the number, so a company without one
        ' is labelled with its name alone.
        If Len2(strPartitaIva) Then strPartitaIva = " - P.iva: " & strPartitaIva
        DatiAzienda = Denominazione & strPartitaIva
        Parametri.Add(New ReportParameter("par_DatiAzienda", DatiAzienda))
        Parametri.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)))                         'NumDec Totale

        Using cn1 As New SqlConnection(GetConnectionString)

        Dim da1 As New SqlDataAdapter(sql, cn1)

        Dim ds As New DataSet()
        cn1.Open()
        ' The table name ARTICOLI must match the DataMember set below, otherwise the binding
        ' source exposes no rows to the report.
        da1.Fill(ds, "ARTICOLI")


        DTableInventarioBindingSource.DataSource = ds
        DTableInventarioBindingSource.DataMember = "ARTICOLI"
        rptInventario.LocalReport.SetParameters(Parametri)
        rptInventario.SetDisplayMode(DisplayMode.PrintLayout)
        rptInventario.RefreshReport()
        End Using


    End Sub

End Class
