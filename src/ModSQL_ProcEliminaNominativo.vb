' Deletes an anagrafica record together with rows in four other tables that reference the same
' IDAnagrafica. SQL_ProcEliminazioneNominativo runs the related-table deletions first and the
' ANAGRAFICA row last. Each deletion is a single DELETE sent through cl._sql_comando. A failure is
' shown in a message box and not rethrown, so the remaining deletions still run after one of them
' fails.
Imports System.Data.SqlClient

Module ModSQL_ProcEliminaNominativo


    ''' <summary>
    ''' The ANAGRAFICA row is removed only after destinations, reminders, banks and payments for the
    ''' same ID have been deleted.
    ''' </summary>
    Public Sub SQL_ProcEliminazioneNominativo(ByVal intIDAnagrafica As Integer)

        SQL_EliminaDestinazioneMerceAssoc(intIDAnagrafica)
        SQL_EliminaPromemoriaContiAssoc(intIDAnagrafica)
        SQL_EliminaBancheAssoc(intIDAnagrafica)
        SQL_EliminaPagamentiAssoc(intIDAnagrafica)
        SQL_EliminaNominativo(intIDAnagrafica)
    End Sub


    Public Sub SQL_EliminaPagamentiAssoc(ByVal intIDAnagrafica As Integer)
        Dim str As String
        ' The integer ID is written into the WHERE clause as a quoted literal, so it is compared
        ' as text converted to the column type.
        str = "DELETE FROM TabPagamenti  WHERE IDAnagrafica = '" & intIDAnagrafica & "'"
        Try
            cl._sql_comando(str, "")
        Catch ex As Exception
            MessageBox.Show("Errore in  SQL_EliminaPagamentiAssoc" & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub SQL_EliminaBancheAssoc(ByVal intIDAnagrafica As Integer)
        Dim str As String
        str = "DELETE FROM TabBanche  WHERE IDAnagrafica = '" & intIDAnagrafica & "'"
        Try
            cl._sql_comando(str, "")
        Catch ex As Exception
            MessageBox.Show("Errore in  SQL_EliminaBancheAssoc" & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub SQL_EliminaDestinazioneMerceAssoc(ByVal intIDAnagrafica As Integer)
        Dim str As String
        str = "DELETE FROM DestinazioneMerce  WHERE IDAnagrafica = '" & intIDAnagrafica & "'"
        Try
            cl._sql_comando(str, "")
        Catch ex As Exception
            MessageBox.Show("Errore in  SQL_EliminaDestinazioneMerceAssoc" & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub SQL_EliminaPromemoriaContiAssoc(ByVal intIDAnagrafica As Integer)
        Dim cs As String
        Dim cn As SqlConnection
        Dim str As String
        ' This connection is opened before the delete and closed after it, but it is not passed to
        ' cl._sql_comando, which runs the DELETE.
        cs = GetConnectionString()
        cn = New SqlConnection(cs)
        cn.Open()

        str = "DELETE FROM TabPromemoriaConti  WHERE IDAnagrafica = '" & intIDAnagrafica & "'"
        Try
            cl._sql_comando(str, "")
        Catch ex As Exception
            MessageBox.Show("Errore in  SQL_EliminaPromemoriaContiAssoc" & vbCrLf & ex.Message)
        End Try
        cn.Close()

    End Sub

    Public Sub SQL_EliminaNominativo(ByVal intIDAnagrafica As Integer)

        Dim str As String
        ' Runs last in SQL_ProcEliminazioneNominativo, after every related-table deletion has been
        ' attempted.
        str = "DELETE FROM ANAGRAFICA  WHERE IDAnagrafica = '" & intIDAnagrafica & "'"
        Try
            cl._sql_comando(str, "")
        Catch ex As Exception
            MessageBox.Show("Errore in  SQL_EliminaNominativo" & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
