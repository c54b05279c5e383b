''' <summary>
''' Looks up Tab_CodiciISOStati with WHERE clauses written by the caller, returning either a row
''' count or a single Descrizione; failures are shown in a message box and turned into 0 or an empty
''' string.
''' </summary>
Module ModSQL_Tab_CodiciISOStati

    Public Function SQL_ContaNumRecord_Tab_CodiciISOStati(ByVal strCondizWhere As String) As Integer
        Dim intResult As Integer = 0

        Dim SB As New System.Text.StringBuilder
        ' strCondizWhere is appended as it stands, so it must begin with WHERE or be empty, in
        ' which case every row is counted; on failure 0 is returned.
        Dim Sql As String = " SELECT COUNT(*) FROM Tab_CodiciISOStati " & strCondizWhere

        Try
            intResult = cl._sqlScalar_int(Sql, Nothing)
            Return intResult
        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_ContaNumRecord_Tab_CodiciISOStati(" & vbCrLf & ex.Message)
            Return intResult
        End Try
    End Function

    Public Function SQL_DescrizioneInTab_CodiciISOStati(ByVal strCondizWhere As String) As String
        ' Only the single value from cl.sqlScalar_str is returned, so the clause should select one
        ' row; on failure an empty string comes back.
        Dim Sql As String = "SELECT Descrizione FROM Tab_CodiciISOStati " & strCondizWhere
        Try
            Dim intRes As String
            intRes = cl.sqlScalar_str(Sql)
            Return intRes
        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_DescrizioneInTab_CodiciISOStati" & vbCrLf & ex.Message)
            Return ""

        End Try
    End Function

End Module
