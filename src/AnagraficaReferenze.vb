Imports System.Data.SqlClient
Public Class AnagraficaReferenze
    Dim connWMS As String
    Public Property idReferenza As String
    Public Property descrizione As String
    Public Property descrizioneLunga As String
    Public Property categoria As String

    ''' <summary>
    ''' Insert and Update write sync and syncDate exactly as they stand; nothing in this class sets
    ''' them, so the caller must assign them before each call.
    ''' </summary>
    Public Property sync As Integer
    Public Property syncDate As Date

    ''' <summary>
    ''' Adds one ANAGRAFICA_REFERENZE row from the properties, keyed by the text idReferenza, and
    ''' returns ExecuteNonQuery's row count as an undeclared Object, in the same steps as
    ''' AnagraficaProprietari.Insert.
    ''' </summary>
    Public Function Insert()
        Dim sql As String
        connWMS = _ReadConnectionStringWMS()
        sql = "INSERT INTO ANAGRAFICA_REFERENZE (ID_REFERENZA, DESCRIZIONE, DESCRIZIONE_LUNGA, CATEGORIA, SYNC, SYNC_DATE) " &
          "VALUES (@ID_REFERENZA, @DESCRIZIONE, @DESCRIZIONE_LUNGA, @CATEGORIA, @SYNC, @SYNC_DATE)"
        Using sqlConnectionWMS As New SqlConnection(connWMS)
            Using cmd As New SqlCommand(sql, sqlConnectionWMS)
                cmd.Parameters.AddWithValue("@ID_REFERENZA", Me.idReferenza)
                cmd.Parameters.AddWithValue("@DESCRIZIONE", If(CObj(Me.descrizione), DBNull.Value))
                cmd.Parameters.AddWithValue("@DESCRIZIONE_LUNGA", If(CObj(Me.descrizioneLunga), DBNull.Value))
                cmd.Parameters.AddWithValue("@CATEGORIA", If(CObj(Me.categoria), DBNull.Value))
                cmd.Parameters.AddWithValue("@SYNC", Me.sync)
                cmd.Parameters.AddWithValue("@SYNC_DATE", Me.syncDate)
                ' An exception from Open is not caught and propagates; only errors during
                ' execution turn into a return of 0.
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

    ''' <summary>
    ''' Rewrites DESCRIZIONE, DESCRIZIONE_LUNGA, CATEGORIA, SYNC and SYNC_DATE for the row whose
    ''' ID_REFERENZA equals idReferenza; the id itself is never changed, and a missing id yields 0
    ''' just like a failure.
    ''' </summary>
    Public Function Update()
        Dim sql As String
        ' Reading the connection string on each call means no connection state is shared between
        ' calls or instances.
        connWMS = _ReadConnectionStringWMS()
        sql = "UPDATE ANAGRAFICA_REFERENZE " &
              "SET DESCRIZIONE = @DESCRIZIONE " &
              ",DESCRIZIONE_LUNGA = @DESCRIZIONE_LUNGA " &
              ",CATEGORIA = @CATEGORIA " &
              ",SYNC = @SYNC " &
              ",SYNC_DATE = @SYNC_DATE  " &
              " WHERE (ID_REFERENZA = @ID_REFERENZA)"
        Using sqlConnectionWMS As New SqlClient.SqlConnection(connWMS)
            Using cmd As New SqlCommand(sql, sqlConnectionWMS)
                cmd.Parameters.AddWithValue("@ID_REFERENZA", Me.idReferenza)
                cmd.Parameters.AddWithValue("@DESCRIZIONE", If(CObj(Me.descrizione), DBNull.Value))
                cmd.Parameters.AddWithValue("@DESCRIZIONE_LUNGA", If(CObj(Me.descrizioneLunga), DBNull.Value))
                cmd.Parameters.AddWithValue("@CATEGORIA", If(CObj(Me.categoria), DBNull.Value))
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
