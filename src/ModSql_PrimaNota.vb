' Builds VAT register queries that join, with a UNION, manual prima nota entries from
' TabPrimaNotaContabile that have a nonzero IDCodiceIva with documents from TabDocumenti of types
' 2, 8, 12, 3, 10 and 13. Columns that one side lacks are filled with empty literals, so both
' SELECTs line up column by column. The strNumSec choice (with, without, or an exact secondary
' numbering) filters only the documents half. Period filters apply to both halves. Every query
' returns a DataSet table named TblPrimaNota through cl._DataSet.
Imports System.Text

Module ModSql_PrimaNota
    ''' <summary>
    ''' Filters both halves by the year of their date column only; strNumSec narrows the documents
    ''' half.
    ''' </summary>
    Public Function FiltroScadenzarioIVA(ByVal intAnnoDoc As Integer, ByVal strNumSec As String) As DataSet

        Dim SQLFiltroAnno As New StringBuilder
        Dim FiltroSql As New StringBuilder
        Dim sql As String
        Dim strSql1 As String
        Dim DS As DataSet

        ' The two fixed labels test for a present or missing NumSec; any other text is matched
        ' exactly after Apici. If Len2 is false, strSql1 stays Nothing, which concatenates as an
        ' empty string, so no NumSec filter is added.
        If VerificaLunghezzaNulla.Len2(strNumSec) Then
            If strNumSec = "con Numer.Sec." Then
                strSql1 = "AND TabDocumenti.NumSec IS NOT NULL "
            ElseIf strNumSec = "senza Numer.Sec." Then
                strSql1 = "AND TabDocumenti.NumSec IS NULL "
            Else
                strSql1 = "AND TabDocumenti.NumSec = '" & Apici(strNumSec) & "' "
            End If
        End If
        SQLFiltroAnno.Append(" AND (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & intAnnoDoc & "')")
        ' The whole filter is repeated after each TipoDocumento test because AND binds tighter
        ' than OR; each OR branch must carry its own NumSec and year conditions.
        FiltroSql.Append(strSql1 & " AND (DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & intAnnoDoc & "')")


        ' UNION, not UNION ALL, drops rows that are identical across both halves.
        sql = "SELECT IDPrimaNotaContabile, Data, DataFattFornitore, Operazione, ImportoDoc, ImportoIva, " _
            & "ImportoImponibile, TipoDocumento, Anno, IDCodiceIva, Tipologia,'' AS NumSec,'' AS IvaSospesa FROM TabPrimaNotaContabile  " _
            & "WHERE (IDCodiceIva <> 0) " & SQLFiltroAnno.ToString.Substring(0) _
            & "UNION SELECT  IDDocumento, DataDocumento, DataFattFornitore, DescrizioneDoc, NettoAPagare, " _
            & "TotaleIVA, TotaleImponibile, TipoDocumento, AnnoDocumento ,'' AS IDCodiceIva, '' AS Tipologia, " _
            & "NumSec, IvaSospesa FROM  TabDocumenti " _
            & "WHERE (TipoDocumento = 2) " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 8)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 12)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 3)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 10)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 13)  " & FiltroSql.ToString.Substring(0)

        DS = New DataSet
        DS = cl._DataSet(sql, "TblPrimaNota")
        Return DS
    End Function

    ''' <summary>
    ''' StrPeriodo picks the date filter: GiornoCorr, MeseCorr, PerAnno or PerDate. Any other value
    ''' adds no date filter, so rows of every date are returned.
    ''' </summary>
    Public Function SQL_DSTabPrimaNotaIva(ByVal StrPeriodo As String, ByVal Data_Inizio As Date, ByVal Data_fine As Date, ByVal intAnnoDoc As Integer, ByVal strIDAnagrafica As String, ByVal strNominativo As String, ByVal strNumSec As String) As DataSet

        Dim SQLFiltroPrimaNota As New StringBuilder
        Dim SQLFiltroDocumenti As New StringBuilder
        Dim sql As String = ""
        ' Today is read once, so day, month and year all come from the same moment.
        Dim dtOggi As Date = Date.Today
        Dim intMese As Integer = dtOggi.Month
        Dim intAnno As Integer = dtOggi.Year
        Dim strFiltroNumSec As String = ""

        If VerificaLunghezzaNulla.Len2(strNumSec) Then
            Select Case strNumSec
                Case "con Numer.Sec."
                    strFiltroNumSec = " AND TabDocumenti.NumSec IS NOT NULL "
                Case "senza Numer.Sec."
                    strFiltroNumSec = " AND TabDocumenti.NumSec IS NULL "
                Case Else
                    strFiltroNumSec = " AND TabDocumenti.NumSec = '" & Apici(strNumSec) & "' "
            End Select
        End If

        Select Case StrPeriodo
            Case "GiornoCorr"
                SQLFiltroPrimaNota.Append(FiltroDataGiorno("TabPrimaNotaContabile.Data", dtOggi))
                SQLFiltroDocumenti.Append(FiltroDataGiorno("TabDocumenti.DataDocumento", dtOggi))
            Case "MeseCorr"
                SQLFiltroPrimaNota.Append(FiltroDataMese("TabPrimaNotaContabile.Data", intAnno, intMese))
                SQLFiltroDocumenti.Append(FiltroDataMese("TabDocumenti.DataDocumento", intAnno, intMese))
            Case "PerAnno"
                Dim intAnnoFiltro As Integer = intAnnoDoc
                ' A year of 0 means the current year.
                If intAnnoFiltro = 0 Then
                    intAnnoFiltro = intAnno
                End If
                SQLFiltroPrimaNota.Append(FiltroDataAnno("TabPrimaNotaContabile.Data", intAnnoFiltro))
                SQLFiltroDocumenti.Append(FiltroDataAnno("TabDocumenti.DataDocumento", intAnnoFiltro))
            Case "PerDate"
                ' Times are dropped before comparing, so a start and end on the same day with
                ' different times still pass the check.
                Dim dtDa As Date = Data_Inizio.Date
                Dim dtA As Date = Data_fine.Date
                If dtDa > dtA Then
                    Throw New Exception("La data inizio non può essere maggiore della data fine.")
                End If
                SQLFiltroPrimaNota.Append(FiltroDataDaA("TabPrimaNotaContabile.Data", dtDa, dtA))
                SQLFiltroDocumenti.Append(FiltroDataDaA("TabDocumenti.DataDocumento", dtDa, dtA))
        End Select

        ' The NumSec filter is appended after the date filter and only to the documents half,
        ' since prima nota rows have no NumSec column.
        SQLFiltroDocumenti.Append(strFiltroNumSec)

        ' UNION ALL keeps duplicate rows. The IN list lets one filter string follow all six
        ' document types at once, instead of being repeated per type.
        sql = "SELECT IDPrimaNotaContabile, Data, DataFattFornitore, Operazione, ImportoDoc, ImportoIva, " _
            & "ImportoImponibile, TipoDocumento, Anno, IDCodiceIva, Tipologia, '' AS NumSec, '' AS IvaSospesa FROM TabPrimaNotaContabile " _
            & "WHERE IDCodiceIva <> 0 " & SQLFiltroPrimaNota.ToString() _
            & " UNION ALL SELECT IDDocumento, DataDocumento, DataFattFornitore, DescrizioneDoc, NettoAPagare, " _
            & "TotaleIVA, TotaleImponibile, TipoDocumento, AnnoDocumento, '' AS IDCodiceIva, '' AS Tipologia, " _
            & "NumSec, IvaSospesa FROM TabDocumenti " _
            & "WHERE TipoDocumento IN (2, 8, 12, 3, 10, 13) " & SQLFiltroDocumenti.ToString()

        Return cl._DataSet(sql, "TblPrimaNota")
    End Function

    ''' <summary>
    ''' Builds the same query as SQL_DSTabPrimaNotaIva, but writes the date conditions inline with
    ''' DATEPART and text date bounds.
    ''' </summary>
    Public Function old_SQL_DSTabPrimaNotaIva(ByVal StrPeriodo As String, ByVal Data_Inizio As Date, ByVal Data_fine As Date, ByVal intAnnoDoc As Integer, ByVal strIDAnagrafica As String, ByVal strNominativo As String, ByVal strNumSec As String) As DataSet

        Dim strSql1 As String
        Dim SQLFiltroAnno As New StringBuilder
        Dim FiltroSql As New StringBuilder
        Dim sql As String
        Dim DS As DataSet
        Dim intGiorno, intMese, intAnno As Integer

        ' Day, month and year come from three separate DataNow calls.
        intGiorno = Convert.ToInt32(DataNow().Day)
        intMese = Convert.ToInt32(DataNow().Month)
        intAnno = Convert.ToInt32(DataNow().Year)

        If VerificaLunghezzaNulla.Len2(strNumSec) Then
            If strNumSec = "con Numer.Sec." Then
                strSql1 = "AND TabDocumenti.NumSec IS NOT NULL "
            ElseIf strNumSec = "senza Numer.Sec." Then
                strSql1 = "AND TabDocumenti.NumSec IS NULL "
            Else
                strSql1 = "AND TabDocumenti.NumSec = '" & Apici(strNumSec) & "' "
            End If
        End If

        ' The NumSec filter strSql1 is added only inside these cases, so an unknown StrPeriodo
        ' drops both the date and the NumSec conditions for documents.
        Select Case StrPeriodo
            Case "GiornoCorr"
                ' Date parts are compared with quoted numbers, which the server converts back to
                ' integers for the comparison.
                SQLFiltroAnno.Append(" AND (DATEPART(DAY, TabPrimaNotaContabile.Data) = '" & intGiorno & "')" _
                    & " AND (DATEPART(month, TabPrimaNotaContabile.Data) = '" & intMese & "')" _
                    & " AND (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & intAnno & "')")
                FiltroSql.Append(strSql1 & " AND (DATEPART(DAY, TabDocumenti.DataDocumento) = '" & intGiorno & "')" _
                    & " AND (DATEPART(month, TabDocumenti.DataDocumento) = '" & intMese & "')" _
                    & " AND (DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & intAnno & "')")
            Case "MeseCorr"
                SQLFiltroAnno.Append(" AND (DATEPART(month, TabPrimaNotaContabile.Data) = '" & intMese & "')" _
                    & " AND (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & intAnno & "')")
                FiltroSql.Append(strSql1 & " AND (DATEPART(month, TabDocumenti.DataDocumento) = '" & intMese & "')" _
                    & " AND (DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & intAnno & "')")
            Case "PerAnno"
                SQLFiltroAnno.Append(" AND (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & If(intAnnoDoc = 0, intAnno, intAnnoDoc) & "')")
                FiltroSql.Append(strSql1 & " AND (DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & If(intAnnoDoc = 0, intAnno, intAnnoDoc) & "')")
            Case "PerDate"
                ' Bounds are inclusive ISO-formatted text, and their order is not checked. A start
                ' later than the end simply matches no rows.
                SQLFiltroAnno.Append(" AND (TabPrimaNotaContabile.Data >= '" & FormattaDataISO(Data_Inizio) & "')" _
                    & " AND (TabPrimaNotaContabile.Data <= '" & FormattaDataISO(Data_fine) & "')")
                FiltroSql.Append(strSql1 & " AND (TabDocumenti.DataDocumento >= '" & FormattaDataISO(Data_Inizio) & "')" _
                    & " AND (TabDocumenti.DataDocumento <= '" & FormattaDataISO(Data_fine) & "')")
        End Select

        ' As in FiltroScadenzarioIVA, the filter is repeated per OR branch and UNION removes
        ' duplicate rows.
        sql = "SELECT IDPrimaNotaContabile, Data, DataFattFornitore, Operazione, ImportoDoc, ImportoIva, " _
            & "ImportoImponibile, TipoDocumento, Anno, IDCodiceIva, Tipologia,'' AS NumSec,'' AS IvaSospesa FROM TabPrimaNotaContabile  " _
            & "WHERE (IDCodiceIva <> 0) " & SQLFiltroAnno.ToString.Substring(0) _
            & "UNION SELECT  IDDocumento, DataDocumento, DataFattFornitore, DescrizioneDoc, NettoAPagare, " _
            & "TotaleIVA, TotaleImponibile, TipoDocumento, AnnoDocumento ,'' AS IDCodiceIva, '' AS Tipologia, " _
            & "NumSec, IvaSospesa FROM  TabDocumenti " _
            & "WHERE (TipoDocumento = 2) " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 8)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 12)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 3)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 10)  " & FiltroSql.ToString.Substring(0) & " OR" _
            & " (TipoDocumento = 13)  " & FiltroSql.ToString.Substring(0)

        DS = New DataSet
        DS = cl._DataSet(sql, "TblPrimaNota")
        Return DS
    End Function
End Module
