Imports System.Data.SqlClient
Imports System.Management

''' <summary>
''' Shared functions that read, check and delete rows of TabellaCodiciIva; most open their own
''' connection from DB_connessione.GetConnectionString and close it before returning.
''' </summary>
Module Mod_TabCodiciIva


#Region "TabellaPagamenti alias TabPagamenti"


    ''' <summary>
    ''' Returns a DataSet with one table named TabellaCodiciIva, sorted by Descrizione: every code
    ''' when strIDCodiceIva is Nothing or empty, otherwise only the row with that ID.
    ''' </summary>
    Function SQL_DSTabellaCodiciIva(ByVal strIDCodiceIva As String) As DataSet

        Dim strSqlQuery As String
        Dim strSQLWhere As New System.Text.StringBuilder
        Dim sqlConn As SqlConnection
        Dim sqlDA As SqlDataAdapter
        Dim sqlDS As DataSet

        ' In VB a string compared with Nothing is compared with an empty string, so "" also leaves
        ' the filter out. The ID is converted to Int32 first, so a non-numeric value throws before
        ' any query runs; "12" yields WHERE IDCodiceIva = '12'.
        If strIDCodiceIva <> Nothing Then
            Dim intIDCodiceIva As Integer = Convert.ToInt32(strIDCodiceIva)
            strSQLWhere.Append("WHERE IDCodiceIva = '" & intIDCodiceIva & "'")
        End If

        ' With no filter the builder is empty and the text reduces to SELECT * FROM
        ' TabellaCodiciIva ORDER BY Descrizione.
        strSqlQuery = "SELECT * FROM TabellaCodiciIva " & strSQLWhere.ToString.Substring(0) & " ORDER BY Descrizione"

        sqlConn = New SqlConnection(DB_connessione.GetConnectionString)
        sqlDA = New SqlDataAdapter(strSqlQuery, sqlConn)
        sqlDS = New DataSet

        sqlConn.Open()
        sqlDA.Fill(sqlDS, "TabellaCodiciIva")
        sqlConn.Close()

        SQL_DSTabellaCodiciIva = sqlDS
    End Function
    ''' <summary>
    ''' Deletes the row with the given ID; an ID with no row affects zero rows and raises no error,
    ''' and the affected count is not returned to the caller.
    ''' </summary>
    Sub SQL_Elimina_InTabellaCodiciIva(ByVal intID As Integer)

        Dim strSQL As String
        Using sqlConn As New SqlConnection(DB_connessione.GetConnectionString)

        sqlConn.Open()
        strSQL = "DELETE FROM TabellaCodiciIva " & " WHERE IDCodiceIva = '" & intID & "'"
        Dim sqlCmd As New SqlCommand(strSQL, sqlConn)
        sqlCmd.ExecuteNonQuery()
        sqlConn.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Returns True when another row already uses the code strCodIVA (trimmed), False otherwise.
    ''' Pass strIDCodiceIva when editing an existing row so that row is left out of the count; pass
    ''' Nothing when adding a new one.
    ''' </summary>
    Function SQL_VerEsistenzaCodiceIva(strCodIVA As String, strIDCodiceIva As String) As Boolean

        Dim strSQLQuery As String
        Dim strSqlWhere As New System.Text.StringBuilder

        Dim strTrim_CodIva As String

        ' An empty or Nothing code ends the function with the Boolean default False, without
        ' touching the database.
        If VerificaLunghezzaNulla.Len2(strCodIVA) = 0 Or strCodIVA = Nothing Then
            Exit Function
        End If

        ' Example: editing row 5 appends " AND IDCodiceIva <> '5'", so the row's own unchanged
        ' code is not counted as a duplicate.
        If strIDCodiceIva <> Nothing Then
            Dim intIDCodiceIva As Integer = Convert.ToInt32(strIDCodiceIva)
            strSqlWhere.Append(" AND IDCodiceIva <> '" & intIDCodiceIva & "'")
        End If

        ' Trimming before the comparison makes " 22 " look up the same code as "22".
        strTrim_CodIva = Trim(strCodIVA)
        strSQLQuery = "SELECT COUNT(*) FROM TabellaCodiciIva WHERE CodiceIva = @CodiceIva" & strSqlWhere.ToString.Substring(0)


        Using sqlConn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim sqlCmd As New SqlCommand(strSQLQuery, sqlConn)
            sqlCmd.Parameters.AddWithValue("@CodiceIva", strTrim_CodIva)
            Dim intResult As Integer
            ' If opening the connection or running the query throws, the exception is passed on
            ' to the caller.
            sqlConn.Open()
            intResult = Convert.ToInt32(sqlCmd.ExecuteScalar())
            sqlConn.Close()

            ' Any count above zero, e.g. 2 when the code is already repeated, gives True.
            If intResult = 0 Then
                Return False
            Else
                Return True
            End If
        End Using

    End Function


    ''' <summary>
    ''' Maps a VAT rate to a code ID only when the rate is unambiguous: it counts the rows with that
    ''' AliquotaIva and asks SQL_RicavaIDCodIvaDaAliqIva for the ID only if exactly one exists.
    ''' </summary>
    Function SQL_RicavaIDDaAliqIva_InImportArticoli(ByVal valAliqIva As Decimal) As Integer

        Dim strSQLQuery As String
        Dim selAliqIva As New System.Text.StringBuilder
        Dim intResult As Integer = 0
        Dim intIDAliq As Integer

        strSQLQuery = "SELECT COUNT(*) FROM TabellaCodiciIva WHERE AliquotaIva = @AliquotaIva"

        Using sqlConn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim sqlCmd As New SqlCommand(strSQLQuery, sqlConn)
            sqlCmd.Parameters.AddWithValue("@AliquotaIva", valAliqIva)
            sqlConn.Open()
            intResult = Convert.ToInt32(sqlCmd.ExecuteScalar())
            sqlConn.Close()

            ' Example: a rate held by one code returns that code's ID; the same rate held by
            ' two codes, or by none, returns 0, so 0 means no single match.
            If intResult = 1 Then
                intIDAliq = SQL_RicavaIDCodIvaDaAliqIva(valAliqIva)
            ElseIf intResult > 1 Then
                intIDAliq = 0
            ElseIf intResult = 0 Then
                intIDAliq = 0
            End If

            Return intIDAliq

        End Using

    End Function

    ''' <summary>
    ''' Returns the IDCodiceIva of a row with the given rate, or 0 when none has it; ExecuteScalar
    ''' reads the first column of the first row, so with several matches the first row the server
    ''' returns wins.
    ''' </summary>
    Function SQL_RicavaIDCodIvaDaAliqIva(ByVal valAliqIva As Decimal) As Integer


        Dim strSQLQuery As String
        Dim intIDAliq As Integer

        strSQLQuery = "SELECT IDCodiceIva FROM TabellaCodiciIva WHERE AliquotaIva = @AliquotaIva"


        Using sqlConn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim sqlCmd As New SqlCommand(strSQLQuery, sqlConn)
            sqlCmd.Parameters.AddWithValue("@AliquotaIva", valAliqIva)
            Try
                sqlConn.Open()
                ' The first ExecuteScalar only tests for an empty result (Nothing); the second
                ' call runs the query again to read the value.
                If sqlCmd.ExecuteScalar = Nothing Then
                    intIDAliq = 0
                Else
                    intIDAliq = Convert.ToInt32(sqlCmd.ExecuteScalar())
                End If
                Return intIDAliq

            Catch ex As Exception
            End Try
        End Using

    End Function
    ''' <summary>
    ''' Returns the ID of the code flagged as predefinita, or 0 when no row is flagged; with several
    ''' flagged rows the first one returned is used.
    ''' </summary>
    Function SQL_RicavaIDCodIvaPredef() As Integer

        Dim strSQLQuery As String
        Dim intIDCodIva As Integer
        Dim Predef As Boolean = True

        ' The Boolean is concatenated into the query as the text 'True'.
        strSQLQuery = "SELECT IDCodiceIva FROM TabellaCodiciIva WHERE predefinita = '" & Predef & "'"


        Using sqlConn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim sqlCmd As New SqlCommand(strSQLQuery, sqlConn)
            Try
                sqlConn.Open()
                If sqlCmd.ExecuteScalar = Nothing Then
                    intIDCodIva = 0
                Else
                    intIDCodIva = Convert.ToInt32(sqlCmd.ExecuteScalar())
                End If
                Return intIDCodIva

            Catch ex As Exception
            End Try
        End Using

    End Function


    ''' <summary>
    ''' Builds the select by ID and returns whatever cl._sqlScalar_dec gives back for it.
    ''' </summary>
    Function SQL_RicavaAliqIva(ByVal intIDCodIva As Integer) As Decimal

        Dim strSQLQuery As String
        Dim decAliqIva As Decimal

        strSQLQuery = "SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDCodIva & "'"

        Return cl._sqlScalar_dec(strSQLQuery)

    End Function


    ''' <summary>
    ''' Same lookup for Descrizione through cl.sqlScalar_str; if that call throws, the exception is
    ''' caught and the function returns Nothing, the String default.
    ''' </summary>
    Function SQL_RicavaDescrIva(ByVal intIDCodIva As Integer) As String

        Dim strSQLQuery As String

        strSQLQuery = "SELECT Descrizione FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDCodIva & "'"

        Try
            Return cl.sqlScalar_str(strSQLQuery)

        Catch ex As Exception
        End Try

    End Function


    ''' <summary>
    ''' Loads the rows with this ID into a DataSet and returns Descrizione; no row or a NULL column
    ''' gives Nothing, and if several rows matched the last one read is kept.
    ''' </summary>
    Function DSDescrizioneIva(ByVal intICIVA As Integer) As String

        Dim strSQLQuery As String
        Dim strDescrIva As String
        strSQLQuery = "SELECT Descrizione FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intICIVA & "'"

        '----- spostate qui -----------------------------------------------
        Dim sqlConn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sqlDA As New SqlDataAdapter(strSQLQuery, sqlConn)
        Dim sqlDS As New DataSet
        '-----------------------------------------------------------------

        sqlConn.Open()
        sqlDA.Fill(sqlDS, "TabellaCodiciIva")
        sqlConn.Close()

        For intIva = 0 To sqlDS.Tables(0).Rows.Count - 1
            If sqlDS.Tables(0).Rows(intIva).Item("Descrizione") Is DBNull.Value Then
                strDescrIva = Nothing
            Else
                strDescrIva = sqlDS.Tables(0).Rows(intIva).Item("Descrizione")
            End If
        Next

        DSDescrizioneIva = strDescrIva

    End Function

    ''' <summary>
    ''' Returns AliquotaIva for a code text, passing the code as a parameter; no matching row or a
    ''' NULL rate gives 0, and with several matches the last row wins.
    ''' </summary>
    Function SQL_RecuperaAliqIvaDaCodIva(ByVal strCodiceIva As String) As Decimal

        Dim strSqlQueryIvaCalc As String
        strSqlQueryIvaCalc = "SELECT AliquotaIva FROM TabellaCodiciIva" & " WHERE CodiceIva = @CodiceIva"
        Dim AliqIva As Decimal

        '---------- stanno qui le DIM a causa di AliqIva che è decimal --------------------------
        Dim sqlConnIvaCalc As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sqlDAIvaCalc As New SqlDataAdapter(strSqlQueryIvaCalc, sqlConnIvaCalc)
        ' A parameter whose value is Nothing is not sent to SQL Server and the query fails, so
        ' If(strCodiceIva, "") sends an empty string instead, which matches only rows with an
        ' empty code.
        sqlDAIvaCalc.SelectCommand.Parameters.AddWithValue("@CodiceIva", If(strCodiceIva, ""))
        Dim sqlDSIvaCalc As New DataSet
        '---------------------------------------------------------------------------------------

        sqlConnIvaCalc.Open()
        sqlDAIvaCalc.Fill(sqlDSIvaCalc, "TabellaCodiciIva")
        sqlConnIvaCalc.Close()

        Dim intDocIva As Integer
        For intDocIva = 0 To sqlDSIvaCalc.Tables(0).Rows.Count - 1
            If sqlDSIvaCalc.Tables(0).Rows(intDocIva).Item("AliquotaIva") Is DBNull.Value Then
                AliqIva = 0
            Else
                AliqIva = sqlDSIvaCalc.Tables(0).Rows(intDocIva).Item("AliquotaIva")
            End If
        Next

        SQL_RecuperaAliqIvaDaCodIva = AliqIva

    End Function


    ''' <summary>
    ''' Same pattern as SQL_RecuperaAliqIvaDaCodIva but returns IDCodiceIva; 0 when the code is not
    ''' found or the ID column is NULL.
    ''' </summary>
    Function SQL_RecuperaIdDaCodIva(ByVal strCodiceIva As String) As Integer

        Dim strSqlQueryIvaCalc As String
        strSqlQueryIvaCalc = "SELECT IDCodiceIva FROM TabellaCodiciIva" & " WHERE CodiceIva = @CodiceIva"
        Dim intIDCodiceIva As Integer

        '---------- stanno qui le DIM ces intIDCodiceIva alize Integer --------------------------
        Dim sqlConnIvaCalc As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sqlDAIvaCalc As New SqlDataAdapter(strSqlQueryIvaCalc, sqlConnIvaCalc)
        sqlDAIvaCalc.SelectCommand.Parameters.AddWithValue("@CodiceIva", If(strCodiceIva, ""))
        Dim sqlDSIvaCalc As New DataSet
        '---------------------------------------------------------------------------------------

        sqlConnIvaCalc.Open()
        sqlDAIvaCalc.Fill(sqlDSIvaCalc, "TabellaCodiciIva")
        sqlConnIvaCalc.Close()

        Dim intDocIva As Integer
        For intDocIva = 0 To sqlDSIvaCalc.Tables(0).Rows.Count - 1
            If sqlDSIvaCalc.Tables(0).Rows(intDocIva).Item("IDCodiceIva") Is DBNull.Value Then
                intIDCodiceIva = 0
            Else
                intIDCodiceIva = sqlDSIvaCalc.Tables(0).Rows(intDocIva).Item("IDCodiceIva")
            End If
        Next

        SQL_RecuperaIdDaCodIva = intIDCodiceIva

    End Function

    ''' <summary>
    ''' Returns CodiceIva for an ID. The two empty cases differ: a NULL column gives "", while no
    ''' matching row leaves strCodiceIva unassigned, so Nothing is returned.
    ''' </summary>
    Function SQL_RicavaCodiceIva(ByVal intIDCodIva As Integer) As String

        Dim strSQLQuery As String
        strSQLQuery = "SELECT CodiceIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDCodIva & "'"
        Dim strCodiceIva As String

        Dim sqlConn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sqlDA As New SqlDataAdapter(strSQLQuery, sqlConn)
        Dim sqlDS As New DataSet

        sqlConn.Open()
        sqlDA.Fill(sqlDS, "TabellaCodiciIva")
        sqlConn.Close()

        Dim intDocIva As Integer
        For intDocIva = 0 To sqlDS.Tables(0).Rows.Count - 1
            If sqlDS.Tables(0).Rows(intDocIva).Item("CodiceIva") Is DBNull.Value Then
                strCodiceIva = ""
            Else
                strCodiceIva = sqlDS.Tables(0).Rows(intDocIva).Item("CodiceIva")
            End If
        Next
        SQL_RicavaCodiceIva = strCodiceIva

    End Function

#End Region


End Module
