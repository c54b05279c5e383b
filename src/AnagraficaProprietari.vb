Imports System.Data.SqlClient
Public Class AnagraficaProprietari
    Dim connWMS As String
    Public Property idProprietario As Integer
    Public Property codProprietario As String
    Public Property descrizione As String
    Public Property indirizzo As String

    Public Property NewProperty As String

    Public Property sync As Integer
    Public Property syncDate As Date

    ''' <summary>
    ''' Writes the current property values as one new ANAGRAFICA_PROPRIETARI row and returns the row
    ''' count from ExecuteNonQuery, normally 1; the return type is undeclared, so callers receive it
    ''' as Object.
    ''' </summary>
    Public Function Insert()
        Dim sql As String
        ' The connection string is read again on every call and kept in connWMS, so each insert or
        ' update uses whatever _ReadConnectionStringWMS returns at that moment.
        connWMS = _ReadConnectionStringWMS()
        sql = "INSERT INTO ANAGRAFICA_PROPRIETARI (ID_PROPRIETARIO, COD_PROPRIETARIO, DESCRIZIONE, INDIRIZZO, SYNC, SYNC_DATE) " &
          "VALUES (@ID_PROPRIETARIO, @COD_PROPRIETARIO, @DESCRIZIONE, @INDIRIZZO, @SYNC, @SYNC_DATE) "
        Using sqlConnectionWMS As New SqlConnection(connWMS)
            Using cmd As New SqlCommand(sql, sqlConnectionWMS)
                cmd.Parameters.AddWithValue("@ID_PROPRIETARIO", Me.idProprietario)
                cmd.Parameters.AddWithValue("@COD_PROPRIETARIO", If(CObj(Me.codProprietario), DBNull.Value))
                cmd.Parameters.AddWithValue("@DESCRIZIONE", If(CObj(Me.descrizione), DBNull.Value))
                cmd.Parameters.AddWithValue("@INDIRIZZO", If(CObj(Me.indirizzo), DBNull.Value))
                cmd.Parameters.AddWithValue("@SYNC", Me.sync)
                cmd.Parameters.AddWithValue("@SYNC_DATE", Me.syncDate)
                ' Open sits outside the Try, so a connection failure reaches the caller as an
                ' exception rather than as 0.
                sqlConnectionWMS.Open()
                Try
                    ' Any error raised while the statement runs is swallowed and reported as 0,
                    ' the same value as when nothing was written.
                    Return cmd.ExecuteNonQuery
                Catch ex As Exception
                    sqlConnectionWMS.Close()
                    Return 0
                End Try
            End Using
        End Using

    End Function

    ''' <summary>
    ''' Overwrites every column except ID_PROPRIETARIO, which only selects the row, so an owner's id
    ''' can't be changed here; if no row has that id the result is 0, which can't be told apart from
    ''' a failed statement.
    ''' </summary>
    Public Function Update()
        Dim sql As String
        connWMS = _ReadConnectionStringWMS()
        sql = "UPDATE ANAGRAFICA_PROPRIETARI " &
              "SET COD_PROPRIETARIO = @COD_PROPRIETARIO " &
              ",DESCRIZIONE = @DESCRIZIONE " &
              ",INDIRIZZO = @INDIRIZZO " &
              ",SYNC = @SYNC " &
              ",SYNC_DATE = @SYNC_DATE  " &
              " WHERE (ID_PROPRIETARIO = @ID_PROPRIETARIO)"
        Using sqlConnectionWMS As New SqlClient.SqlConnection(connWMS)
            Using cmd As New SqlCommand(sql, sqlConnectionWMS)
                cmd.Parameters.AddWithValue("@ID_PROPRIETARIO", Me.idProprietario)
                cmd.Parameters.AddWithValue("@COD_PROPRIETARIO", If(CObj(Me.codProprietario), DBNull.Value))
                cmd.Parameters.AddWithValue("@DESCRIZIONE", If(CObj(Me.descrizione), DBNull.Value))
                cmd.Parameters.AddWithValue("@INDIRIZZO", If(CObj(Me.indirizzo), DBNull.Value))
                cmd.Parameters.AddWithValue("@SYNC", Me.sync)
                cmd.Parameters.AddWithValue("@SYNC_DATE", Me.syncDate)
                sqlConnectionWMS.Open()
                Try
                    Return cmd.ExecuteNonQuery
                Catch ex As Exception
                    sqlConnectionWMS.Close()
                    Return 0
                End Try
            End Using
        End Using
    End Function


End Class
