Imports System.Windows.Forms
Imports ClosedXML.Excel

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

#Region "Conversione Date"

    ''' <summary>
    ''' Converte una data dal formato compatto YYMMDD (6 caratteri) in DateTime.
    ''' Es: "240315" -> DateTime(2024, 3, 15)
    ''' </summary>
    Private Shared Function ConvertiDataYYMMDD(ByVal testoYYMMDD As String) As DateTime?
        ' Null, empty or blank input yields no date instead of raising an error.
        If String.IsNullOrWhiteSpace(testoYYMMDD) Then Return Nothing
        testoYYMMDD = testoYYMMDD.Trim()
        If testoYYMMDD.Length < 6 Then Return Nothing

        ' Only the first six characters are read, so "240315XYZ" is handled as "240315".
        testoYYMMDD = testoYYMMDD.Substring(0, 6)

        Dim anno As Integer = 0
        Dim mese As Integer = 0
        Dim giorno As Integer = 0

        If Not Integer.TryParse(testoYYMMDD.Substring(0, 2), anno) Then Return Nothing
        If Not Integer.TryParse(testoYYMMDD.Substring(2, 2), mese) Then Return Nothing
        If Not Integer.TryParse(testoYYMMDD.Substring(4, 2), giorno) Then Return Nothing

        Try
            ' For digits 00 to 99 the year falls in 2000 to 2099, so "240315" gives 15 March 2024.
            Dim dt As New DateTime(2000 + anno, mese, giorno)
            If dt.Year < 1753 Then Return Nothing
            Return dt.Date
        Catch ex As Exception
            ' An impossible date such as "240230" makes the constructor throw, so the caller gets
            ' no date.
            Return Nothing
        End Try
    End Function

#End Region

End Class
