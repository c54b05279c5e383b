Public Class MovimentazioneMerci
    Private connWMS As String

    ''' <summary>
    ''' Runs the given command text against the WMS database and fills its rows into a new data set
    ''' under srcTableName. Fill opens and closes the connection itself, so the connection is
    ''' already closed when the data set is returned.
    ''' </summary>
    Public Function DsMovimentazione(ByVal Comando As String, srcTableName As String) As DataSet

        Dim ds As New DataSet

        ' The connection string is read again on every call, so the shared field holds whatever
        ' the latest read returned.
        connWMS = Mod_CreaFileConfig._ReadConnectionStringWMS

        Using conndb As New SqlClient.SqlConnection(connWMS)


            Dim cmd As SqlClient.SqlCommand
            Dim aspMDB As SqlClient.SqlDataAdapter

            aspMDB = New SqlClient.SqlDataAdapter
            cmd = New SqlClient.SqlCommand
            cmd.CommandText = Comando

            cmd.Connection = conndb
            aspMDB.SelectCommand = cmd
            aspMDB.Fill(ds, srcTableName)
            conndb.Close()
        End Using

        Return ds
    End Function

    ''' <summary>
    ''' Sets SYNC to 2 on the rows with the given ID and returns the number of rows changed. That is
    ''' 0 when no row matches or when the update throws.
    ''' </summary>
    Public Function Update_StatoSync(ByVal id As Integer)
        connWMS = Mod_CreaFileConfig._ReadConnectionStringWMS
        Dim strSQL As String
        strSQL = "UPDATE MOVIMENTAZIONE_MERCI SET SYNC = @SYNC  WHERE (ID = @ID)"
        Using conndb As New SqlClient.SqlConnection(connWMS)

            Using Comm As New SqlClient.SqlCommand(strSQL, conndb)
                Comm.Parameters.AddWithValue("@ID", id)
                Comm.Parameters.AddWithValue("@SYNC", 2)
                conndb.Open()
                Try
                    ' Assigning to the function name sets the return value to ExecuteNonQuery's
                    ' row count.
                    Update_StatoSync = Comm.ExecuteNonQuery()
                Catch ex As Exception
                    conndb.Close()
                    Return 0
                End Try
            End Using

        End Using
    End Function

End Class
