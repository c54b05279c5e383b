Imports System.Data.SqlClient

''' <summary>
''' Runs a query on the program's database (the connection of cl) with the given command timeout
''' in seconds and returns its rows as a DataTable. FrmStatisticheArticoli runs its long statistics
''' queries through it on a worker thread.
''' </summary>
Public Module BaseDB
    Public Function GetDatatablefromQuerystring(ByVal strQuery As String, ByVal intTimeout As Integer) As DataTable
        Dim table As New DataTable()
        Using connection As SqlConnection = cl._connection()
            Using command As New SqlCommand(strQuery, connection)
                command.CommandTimeout = intTimeout
                connection.Open()
                Using reader As SqlDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
            End Using
        End Using
        Return table
    End Function
End Module
