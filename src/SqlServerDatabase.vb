Imports System.Data.SqlClient
Imports System.Security.Cryptography

''' <summary>
''' Runs SQL text against SQL Server through ADO.NET, with each helper opening its own SqlConnection
''' inside a Using block so the connection is closed when the call ends. The connection string comes
''' from the caller, from GetConnectionString() (directly or via DB_connessione) when none is given,
''' or from _connectStringBelbeRel for the BelbeRel helpers. Scalar helpers map a DBNull result
''' to a neutral value (0, False, an empty string or Nothing) and otherwise convert the result
''' implicitly to their return type, while the non-query helpers discard the row count. Some helpers
''' catch errors and show a MessageBox or return a default; others let exceptions reach the caller.
''' The _command_for_SqlDataReader helpers instead hand back a command whose connection is already
''' open, so the caller owns closing it.
''' </summary>
Public Class SqlServerDatabase
    Inherits ClScrittureContabili

    Public Const MAIN_DATABASE_NAME As String = "BelbeRel"

    Public Property Filename As String


    ''' <summary>
    ''' Returns the first column of the first row as an Integer through Convert.ToInt32, which turns
    ''' a missing row (Nothing) into 0 but throws on DBNull, so a NULL result ends in the Catch. Any
    ''' failure shows a MessageBox and returns 0, so 0 comes back both for a real zero and for an
    ''' error.
    ''' </summary>
    Public Function _ScalarIntParam(ByVal sql As String, parametri As Dictionary(Of String, Object), Optional _strConnection As String = "") As Integer

        Dim res As Integer = 0
        Dim _connectionString As String

        ' ***** APRO LA CONNESSIONE AL DB

        If VerificaLunghezzaNulla.Len2(_strConnection) = 0 Then
            ' The default connection is used whenever VerificaLunghezzaNulla.Len2 reports zero
            ' length for _strConnection, which includes the omitted optional argument.
            _connectionString = DB_connessione.GetConnectionString()
        Else
            _connectionString = _strConnection
        End If

        Try
            ' Creare la connessione al database
            Using connection As New SqlConnection(_connectionString)

                ' Creare il comando SQL
                Using command As New SqlCommand(sql, connection)

                    ' Aggiungere i parametri (se presenti)
                    For Each param As KeyValuePair(Of String, Object) In parametri
                        ' parametri must not be Nothing, because For Each over it would throw into
                        ' the Catch, so pass an empty Dictionary when there are no parameters.
                        ' Each key must match a placeholder in sql, such as "@id", and
                        ' AddWithValue infers the SQL type from the value's .NET type.
                        command.Parameters.AddWithValue(param.Key, param.Value)
                    Next

                    ' Aprire la connessione
                    connection.Open()

                    ' Eseguire lo scalare
                    res = Convert.ToInt32(command.ExecuteScalar)

                End Using
            End Using

            ' Returning inside the Using blocks still disposes the command and connection once the
            ' value has been taken.
            Return res

        Catch ex As Exception
            ' Gestire le eccezioni
            MessageBox.Show("Errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return 0 ' Errore
    End Function

    ''' <summary>
    ''' Runs a parameterised statement on the chosen connection, with the same fallback as
    ''' _ScalarIntParam. Errors are shown in a MessageBox and swallowed, so the caller gets no
    ''' signal of failure.
    ''' </summary>
    Public Sub _ExecuteNonQueryParam(ByVal commandText As String, parametri As Dictionary(Of String, Object), Optional _strConnection As String = "")
        Dim _connectionString As String

        Try
            ' ***** APRO LA CONNESSIONE AL DB

            If VerificaLunghezzaNulla.Len2(_strConnection) = 0 Then
                _connectionString = DB_connessione.GetConnectionString()
            Else
                _connectionString = _strConnection
            End If

            ' Creare la connessione al database
            Using connection As New SqlConnection(_connectionString)

                ' Creare il comando SQL
                Using command As New SqlCommand(commandText, connection)

                    ' Aggiungere i parametri (se presenti)
                    For Each param As KeyValuePair(Of String, Object) In parametri
                        ' As in _ScalarIntParam, parametri must be a non-Nothing dictionary whose
                        ' keys match the placeholders in commandText.
                        command.Parameters.AddWithValue(param.Key, param.Value)
                    Next
                    ' Aprire la connessione
                    connection.Open()

                    ' Eseguire il comando SQL (può essere una query, un comando di inserimento, aggiornamento, cancellazione, ecc.)
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    ' The affected-row count goes only to console output and is not returned.
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                End Using
            End Using


        Catch ex As Exception
            ' Gestire le eccezioni
            MessageBox.Show("Errore in _ExecuteNonQueryParam" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Try, so connection or SQL errors propagate to the caller.
    ''' </summary>
    Public Function _DataSetBelbeRel(ByVal Comando As String, ByVal srcTableName As String) As DataSet

        Dim ds As New DataSet()
        Using conn As New SqlConnection(_connectStringBelbeRel)
            Dim da As New SqlDataAdapter
            da.SelectCommand = New SqlCommand(Comando, conn)
            ' Fill opens the closed connection and closes it again afterwards, putting the rows in
            ' a table named after srcTableName, for example "Righe" gives ds.Tables("Righe").
            da.Fill(ds, srcTableName)
            Return ds
        End Using

    End Function

    ''' <summary>
    ''' Any exception, including a failed connection, returns 0 silently.
    ''' </summary>
    Public Function _sqlScalar_intAllDB(ByVal Comando As String) As Integer
        Dim res As Integer = 0

        Try
            Using cn As New SqlConnection(_connectStringBelbeRel)
                Using cmd As New SqlCommand(Comando, cn)
                    cmd.Connection.Open()
                    ' A DBNull result, such as SUM over no rows, maps to 0. A missing row yields
                    ' Nothing, which also converts to 0.
                    If cmd.ExecuteScalar() Is DBNull.Value Then
                        res = 0
                    Else
                        ' The late-bound conversion rounds half to even, so a decimal 2.5 becomes
                        ' 2 and 3.5 becomes 4. A non-numeric string throws into the Catch.
                        res = cmd.ExecuteScalar
                    End If
                    _sqlScalar_intAllDB = res
                    Exit Function
                End Using
            End Using
        Catch ex As Exception
            _sqlScalar_intAllDB = res
        End Try
    End Function
    ''' <summary>
    ''' A NULL column and a missing row both give "". After an error, a MessageBox is shown and the
    ''' function returns Nothing, because its result is never assigned.
    ''' </summary>
    Public Function sqlScalar_str_BelbeRel(ByVal Comando As String) As String        ''''ok

        Dim cmd As SqlCommand

        Try
            Using cn As New SqlConnection(_connectStringBelbeRel)
                cmd = New SqlCommand(Comando, cn)
                cmd.Connection.Open()
                Dim res As String
                If cmd.ExecuteScalar() Is DBNull.Value Or cmd.ExecuteScalar Is Nothing Then
                    res = ""
                Else
                    ' ToString follows the current culture, so a decimal 1.5 becomes "1,5" under
                    ' an Italian culture.
                    res = cmd.ExecuteScalar.ToString
                End If
                sqlScalar_str_BelbeRel = res
                Exit Function
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Function
    ''' <summary>
    ''' Connects with the strConn passed in. Errors propagate because there is no Try.
    ''' </summary>
    Public Function _sqlScalar_intBelbeRel(ByVal Comando As String, ByVal strConn As String) As Integer        ''''ok
        Dim res As Integer = 0
        Using cn As New SqlConnection(strConn)
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            If cmd.ExecuteScalar() Is DBNull.Value Then
                res = 0
            Else
                res = cmd.ExecuteScalar
            End If
            _sqlScalar_intBelbeRel = res
        End Using
    End Function

    ''' <summary>
    ''' Runs Comando as a non-query on GetConnectionString(). The row count is discarded and
    ''' exceptions reach the caller.
    ''' </summary>
    Public Sub _sql_UpdateStatoSync(ByVal Comando As String)   ''''ok

        ' ***** APRO LA CONNESSIONE AL DB

        Using cn As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            Dim nr As Integer = cmd.ExecuteNonQuery()
        End Using

    End Sub

    Public Sub UpdateQuery(ByVal Comando As String, Optional parameters As Dictionary(Of String, Object) = Nothing)
        Using cn As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(Comando, cn)

            ' Passing Nothing means no parameters, unlike _ExecuteNonQueryParam, which requires a
            ' dictionary.
            If Not parameters Is Nothing Then
                ' Aggiungi i parametri al comando SQL
                For Each param As KeyValuePair(Of String, Object) In parameters
                    cmd.Parameters.AddWithValue(param.Key, param.Value)
                Next
            End If

            cn.Open()

            Dim nr As Integer = cmd.ExecuteNonQuery()

        End Using
    End Sub


    ''' <summary>
    ''' Failures are shown in an error MessageBox and are not rethrown.
    ''' </summary>
    Public Sub UpdateSql(ByVal Comando As String, ByVal strConn As String)  ''''ok
        Try
            Using cn As New SqlConnection(strConn)
                Using cmd As New SqlCommand(Comando, cn)
                    cmd.Connection.Open()
                    Dim nr As Integer = cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same connection fallback as _ExecuteNonQueryParam, but without parameters.
    ''' </summary>
    Public Sub _sql_comando(ByVal Comando As String, Optional _strConnection As String = "")
        Try
            Dim _connectionString As String

            ' ***** APRO LA CONNESSIONE AL DB

            If VerificaLunghezzaNulla.Len2(_strConnection) = 0 Then
                _connectionString = DB_connessione.GetConnectionString()
            Else
                _connectionString = _strConnection
            End If

            Using cn As New SqlConnection(_connectionString)
                Using cmd As New SqlCommand(Comando, cn)
                    cmd.Connection.Open()
                    Dim nr As Integer = cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try, so failures propagate to the caller.
    ''' </summary>
    Public Sub _sql_comando_BelbeRel(ByVal Comando As String)
        Using cn As New SqlConnection(_connectStringBelbeRel)
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            Dim nr As Integer = cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' A DBNull result gives 0. Any other result is converted implicitly to Double, and errors
    ''' propagate.
    ''' </summary>
    Public Function _sqlScalar_dbl(ByVal Comando As String) As Double
        Dim res As Double = 0
        Using cn As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            If cmd.ExecuteScalar() Is DBNull.Value Then
                res = 0
            Else
                res = cmd.ExecuteScalar
            End If
            _sqlScalar_dbl = res
        End Using
    End Function
    ''' <summary>
    ''' Single keeps about seven significant digits, so a result of 123456789 comes back as
    ''' 123456792.
    ''' </summary>
    Public Function _sqlScalar_snl(ByVal Comando As String, Optional connString As String = Nothing) As Single
        Dim res As Single = 0
        Dim stringConnection As String = ""

        ' In Visual Basic a String compared with Nothing also equals "", so both an omitted and an
        ' empty connString fall back to GetConnectionString().
        If connString = Nothing Then
            stringConnection = GetConnectionString()
        Else
            stringConnection = connString
        End If

        Using cn As New SqlConnection(stringConnection)
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            If cmd.ExecuteScalar() Is DBNull.Value Then
                res = 0
            Else
                res = cmd.ExecuteScalar
            End If
            _sqlScalar_snl = res
        End Using
    End Function

    ''' <summary>
    ''' A DBNull result gives 0. Otherwise the scalar is widened or converted to Long, and errors
    ''' propagate.
    ''' </summary>
    Public Function _sqlScalarLng(ByVal Comando As String) As Long

        Dim res As Long = 0
        Using cn As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            If cmd.ExecuteScalar() Is DBNull.Value Then
                res = 0
            Else
                res = cmd.ExecuteScalar
            End If
            _sqlScalarLng = res
        End Using
    End Function

    ''' <summary>
    ''' On an error, shows a MessageBox and returns Nothing, while a NULL column or missing row
    ''' returns "".
    ''' </summary>
    Public Function sqlScalar_str(ByVal Comando As String) As String ''''ok

        ' ***** APRO LA CONNESSIONE AL DB

        Try
            Using cn As New SqlConnection(GetConnectionString())
                Dim cmd As New SqlCommand(Comando, cn)
                cmd.Connection.Open()
                Dim res As String
                If cmd.ExecuteScalar() Is DBNull.Value Or cmd.ExecuteScalar Is Nothing Then
                    res = ""
                Else
                    res = cmd.ExecuteScalar.ToString
                End If
                sqlScalar_str = res

            End Using
        Catch ex As Exception
            MessageBox.Show("Errore in Public Function sqlScalar_str " & vbCrLf & ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' A DBNull result gives False. A numeric result converts with any non-zero value becoming
    ''' True, so 5 gives True.
    ''' </summary>
    Public Function sqlScalar_bit(ByVal Comando As String) As Boolean
        Dim cmd As SqlCommand

        Dim res As Boolean
        ' ***** APRO LA CONNESSIONE AL DB

        Using cn As New SqlConnection(GetConnectionString())
            cmd = New SqlCommand(Comando, cn)
            cmd.Connection.Open()

            If cmd.ExecuteScalar() Is DBNull.Value Then
                res = False
            Else
                res = cmd.ExecuteScalar
            End If

            sqlScalar_bit = res

        End Using
    End Function

    Public Function sqlScalar_date(ByVal Comando As String) As Date

        Dim cmd As SqlCommand
        Dim res As Date
        ' ***** APRO LA CONNESSIONE AL DB
        Using cn As New SqlConnection(GetConnectionString())
            cmd = New SqlCommand(Comando, cn)
            cmd.Connection.Open()

            If cmd.ExecuteScalar() Is DBNull.Value Then
                ' Nothing for a Date is Date.MinValue (1/1/0001), so callers detect a NULL by
                ' comparing against Date.MinValue.
                res = Nothing
            Else
                res = cmd.ExecuteScalar
            End If

            sqlScalar_date = res

        End Using
    End Function
    ''' <summary>
    ''' A DBNull result gives 0. Otherwise the result converts implicitly to Decimal, and errors
    ''' propagate.
    ''' </summary>
    Public Function _sqlScalar_dec(ByVal Comando As String) As Decimal
        Dim res As Decimal = 0
        Using cn As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            If cmd.ExecuteScalar() Is DBNull.Value Then
                res = 0
            Else
                res = cmd.ExecuteScalar
            End If
            _sqlScalar_dec = res
        End Using
    End Function
    ''' <summary>
    ''' Both Nothing and "" select GetConnectionString(). Any error, including a failed conversion,
    ''' returns 0.
    ''' </summary>
    Public Function _sqlScalar_int(ByVal Comando As String, Optional connString As String = Nothing) As Integer ''''ok
        Try
            Dim res As Integer = 0
            Dim stringConnection As String = ""

            If connString = Nothing Then
                stringConnection = GetConnectionString()
            Else
                stringConnection = connString
            End If

            Using cn As New SqlConnection(stringConnection)
                Dim cmd As New SqlCommand(Comando, cn)
                cmd.Connection.Open()
                If cmd.ExecuteScalar() Is DBNull.Value Then
                    res = 0
                Else
                    res = cmd.ExecuteScalar
                End If
                Return res
            End Using
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The empty Catch lets the function end with its default value, so an error also yields 0.
    ''' </summary>
    Public Function _sqlScalar_int_ConnCorrente(ByVal Comando As String) As Integer   ''''OK
        Try
            Dim _res As Integer = 0

            ' ***** APRO LA CONNESSIONE AL DB
            Using cn As New SqlConnection(GetConnectionString())
                Dim cmd As New SqlCommand(Comando, cn)
                cmd.Connection.Open()
                If cmd.ExecuteScalar() Is DBNull.Value Then
                    _res = 0
                Else
                    _res = cmd.ExecuteScalar
                End If
                _sqlScalar_int_ConnCorrente = _res
            End Using
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Runs any non-query text on the given connection string. Exceptions propagate to the caller.
    ''' </summary>
    Public Sub InsertSql_strConn(ByVal Comando As String, ByVal strConn As String)
        Using cn As New SqlConnection(strConn)
            Dim cmd As New SqlCommand(Comando, cn)
            cmd.Connection.Open()
            Dim nr As Integer = cmd.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Returns a new connection that is not open; the caller must Open and dispose it.
    ''' </summary>
    Public Function _connection() As SqlConnection    ''''ok
        Return New SqlConnection(GetConnectionString())
    End Function
    Public Function _command_for_SqlCommand(commandText As String) As SqlCommand

        ' The connection from cl._connection() is not opened here, so the caller must open it and
        ' later dispose both the command and the connection.
        Dim cmd As SqlCommand = New SqlCommand(commandText, cl._connection())

        Return cmd
    End Function

    Public Function _DataSet(ByVal Comando As String, ByVal srcTableName As String) As DataSet
        Dim ds As New DataSet()

        Try
            Using conn As New SqlConnection(GetConnectionString())

                Using cmd As New SqlCommand(Comando, conn)
                    ' The default CommandTimeout is 30 seconds; a value of 0 would wait without
                    ' limit.
                    cmd.CommandTimeout = 120 ' Imposta un timeout di 120 secondi

                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds, srcTableName)
                    End Using

                End Using

            End Using

        Catch ex As SqlException
            If ex.Number = -2 Then ' -2 indica un timeout
                MessageBox.Show("Timeout SQL: la query ha impiegato troppo tempo.")
            Else
                MessageBox.Show("Errore SQL: " & ex.Message)
            End If
        Catch ex As Exception
            MessageBox.Show("Errore generale: " & ex.Message)
        End Try

        ' The DataSet is always returned, so after an error it may have no table named
        ' srcTableName and Tables(srcTableName) returns Nothing.
        Return ds
    End Function

    ''' <summary>
    ''' The inner Catch reports query and timeout errors. The outer one catches failures such as a
    ''' malformed connection string raised while building the SqlConnection. Either way, the table
    ''' is returned, empty or partly loaded.
    ''' </summary>
    Public Function _DataTable(commandText As String, conn As String) As DataTable
        Dim table As New DataTable()

        Try

            Using connection As New SqlConnection(conn)
                Using command As New SqlCommand(commandText, connection)
                    command.CommandTimeout = 120 ' Imposta un timeout di 120 secondi
                    Try

                        connection.Open()
                        ' CloseConnection makes disposing the reader close the connection as well.
                        ' Load takes both the schema and the rows from the reader.
                        Using reader As SqlDataReader = command.ExecuteReader(CommandBehavior.CloseConnection)

                            table.Load(reader)
                        End Using

                    Catch ex As SqlException
                        If ex.Number = -2 Then ' -2 indica un timeout
                            MessageBox.Show("Timeout SQL: l'operazione ha impiegato troppo tempo.")
                        Else
                            MessageBox.Show("Errore SQL: " & ex.Message)
                        End If
                    Catch ex As Exception
                        MessageBox.Show("Errore generale: " & ex.Message)
                    End Try

                End Using

            End Using


        Catch ex As Exception
            ' Gestisci qualsiasi eccezione qui.
            MessageBox.Show("Errore di connessione: " & ex.Message)
        End Try
        Return table
    End Function


    ''' <summary>
    ''' Returns a command on an already open connection, which the caller must close. If opening
    ''' fails, the connection is closed and Nothing is returned.
    ''' </summary>
    Public Function _command_for_SqlDataReader_old(commandText As String) As SqlCommand

        '*** DEPRECATO ***
        Dim conn As SqlConnection = Nothing ' dichiarazione al di fuori del blocco Try-Catch
        Try

            conn = New SqlConnection(GetConnectionString())

            conn.Open() ' è meglio aprire la connessione qui
            Return New SqlCommand(commandText, conn)
        Catch ex As Exception
            If conn IsNot Nothing Then
                Try
                    conn.Close()
                Catch
                End Try
            End If
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns a command on an open connection, or Nothing if opening or setup fails, so callers
    ''' must test for Nothing. The caller should execute it with CommandBehavior.CloseConnection or
    ''' dispose cmd.Connection. A commandTimeout of 0 or less keeps the 30-second default, while 300
    ''' allows five minutes.
    ''' </summary>
    Public Function _command_for_SqlDataReader(commandText As String, Optional ByVal connString As String = Nothing, Optional parameters As Dictionary(Of String, Object) = Nothing, Optional commandTimeout As Integer = 0) As SqlCommand

        Dim stringConnection As String = ""
        Dim conn As SqlConnection = Nothing ' dichiarazione al di fuori del blocco Try-Catch
        Try
            ' Definisci la stringa di connessione
            If String.IsNullOrEmpty(connString) Then
                stringConnection = GetConnectionString()
            Else
                stringConnection = connString
            End If

            conn = New SqlConnection(stringConnection)
            ' Opening before the command is built means an unreachable server or a bad string
            ' fails here and leads to the Nothing return.
            conn.Open() ' è meglio aprire la connessione qui
            ' Crea un nuovo comando SQL
            Dim cmd = New SqlCommand(commandText, conn)

            ' Imposta il timeout del comando solo se viene specificato
            If commandTimeout > 0 Then
                cmd.CommandTimeout = commandTimeout
            End If

            If Not parameters Is Nothing Then
                ' Aggiungi i parametri al comando SQL
                For Each param As KeyValuePair(Of String, Object) In parameters
                    cmd.Parameters.AddWithValue(param.Key, param.Value)
                Next
            End If

            Return cmd

        Catch ex As Exception
            If conn IsNot Nothing Then
                Try
                    conn.Close()
                Catch
                End Try
            End If
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' A NULL column or a missing row gives "". Any error is swallowed and the function returns
    ''' Nothing.
    ''' </summary>
    Public Function sqlScalar_str_stringaConnCorrente(ByVal Comando As String, ByVal stringaConnCorrente As String) As String
        Try
            Using cn As New SqlConnection(stringaConnCorrente)
                Dim cmd As New SqlCommand(Comando, cn)
                cmd.Connection.Open()
                Dim res As String
                If cmd.ExecuteScalar() Is DBNull.Value Or cmd.ExecuteScalar Is Nothing Then
                    res = ""
                Else
                    res = cmd.ExecuteScalar.ToString
                End If
                sqlScalar_str_stringaConnCorrente = res

            End Using
            Exit Function
        Catch ex As Exception
        End Try
    End Function

    Public Function _command() As SqlCommand


    End Function

End Class
