Imports System.Data

''' <summary>
''' Turns the rows of a stock-movement DataTable into a list of ReportMovimentoArticolo objects for
''' the report. CreaListaDaDataTable walks each row and fills every property through the Leggi
''' readers. Those readers return an empty string, zero or Nothing when a column is missing or null,
''' so a partial query result still yields rows. The five discount columns are merged into one
''' readable text by CreaDescrizioneSconti and FormattaSconto. All members are Shared and keep no
''' state.
''' </summary>
Public Class ReportMovimentiArticoloHelper

    Public Shared Function CreaListaDaDataTable(dt As DataTable) As List(Of ReportMovimentoArticolo)
        Dim lista As New List(Of ReportMovimentoArticolo)()

        ' A null table gives an empty list, never Nothing, so callers can bind the result
        ' directly.
        If dt Is Nothing Then
            Return lista
        End If

        For Each row As DataRow In dt.Rows

            ' Each discount reads as 0 when its column is absent or null, and zero discounts are
            ' dropped from the summary text.
            Dim sconto1 As Decimal = LeggiDecimal(row, "Sconto1")
            Dim sconto2 As Decimal = LeggiDecimal(row, "Sconto2")
            Dim sconto3 As Decimal = LeggiDecimal(row, "Sconto3")
            Dim sconto4 As Decimal = LeggiDecimal(row, "Sconto4")
            Dim sconto5 As Decimal = LeggiDecimal(row, "Sconto5")

            Dim riga As New ReportMovimentoArticolo With {
                .DataOperazione = LeggiDataNullable(row, "DataOperazione"),
                .DataFattFornitore = LeggiDataNullable(row, "DataFattFornitore"),
                .Causale = LeggiStringa(row, "Causale"),
                .Scaricato = LeggiDecimal(row, "Scaricato"),
                .Caricato = LeggiDecimal(row, "Caricato"),
                .PrezzoUnitario = LeggiDecimal(row, "PrezzoUnitario"),
                .PrzUnitarioIvato = LeggiDecimal(row, "PrzUnitarioIvato"),
                .Sconti = CreaDescrizioneSconti(
                    sconto1,
                    sconto2,
                    sconto3,
                    sconto4,
                    sconto5
                ),
                .AliqIva = LeggiDecimal(row, "AliqIva"),
                .RagSociale_DescNominativo = LeggiStringa(row, "RagSociale_DescNominativo")
            }

            lista.Add(riga)
        Next

        Return lista
    End Function

    Private Shared Function LeggiStringa(row As DataRow, nomeCampo As String) As String
        If Not row.Table.Columns.Contains(nomeCampo) Then Return ""
        If row.IsNull(nomeCampo) Then Return ""
        Return row(nomeCampo).ToString().Trim()
    End Function

    Private Shared Function LeggiDecimal(row As DataRow, nomeCampo As String) As Decimal
        If Not row.Table.Columns.Contains(nomeCampo) Then Return 0D
        If row.IsNull(nomeCampo) Then Return 0D
        ' A non-numeric value in the column makes Convert.ToDecimal throw, which ends the whole
        ' conversion.
        Return Convert.ToDecimal(row(nomeCampo))
    End Function

    Private Shared Function LeggiDataNullable(row As DataRow, nomeCampo As String) As Date?
        If Not row.Table.Columns.Contains(nomeCampo) Then Return Nothing
        If row.IsNull(nomeCampo) Then Return Nothing
        Return Convert.ToDateTime(row(nomeCampo))
    End Function

    Private Shared Function CreaDescrizioneSconti(
    sconto1 As Decimal,
    sconto2 As Decimal,
    sconto3 As Decimal,
    sconto4 As Decimal,
    sconto5 As Decimal
) As String

        Dim sconti As New List(Of String)

        If sconto1 <> 0D Then sconti.Add(FormattaSconto(sconto1))
        If sconto2 <> 0D Then sconti.Add(FormattaSconto(sconto2))
        If sconto3 <> 0D Then sconti.Add(FormattaSconto(sconto3))
        If sconto4 <> 0D Then sconti.Add(FormattaSconto(sconto4))
        If sconto5 <> 0D Then sconti.Add(FormattaSconto(sconto5))

        ' Example: discounts 10, 5, 0, 0, 0 give "10% + 5%", and all five at zero give "-".
        ' Non-zero negative values are kept.
        If sconti.Count = 0 Then
            Return "-"
        End If

        Return String.Join(" + ", sconti)
    End Function


    Private Shared Function FormattaSconto(valore As Decimal) As String
        ' Whole values lose their decimals, so 10 becomes "10%", while 12.5 becomes "12.50%" with
        ' the current culture's separators.
        If valore = Decimal.Truncate(valore) Then
            Return valore.ToString("N0") & "%"
        Else
            Return valore.ToString("N2") & "%"
        End If
    End Function

End Class
