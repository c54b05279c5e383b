Imports System.Data.SqlClient

Module ModuloGestioneIndici


    ' ======================================================================
    ' CLASSE DEFINIZIONE INDICE
    ' ======================================================================
    Public Class IndiceDefinizione
        ''' <summary>
        ''' NomeIndice and NomeTabella are what IndiceEsiste looks up in sys.indexes, while
        ''' SqlCreate is executed as-is when that lookup finds nothing. The index name written
        ''' inside SqlCreate must therefore equal NomeIndice, or the check never finds the index and
        ''' the CREATE is attempted again on every run.
        ''' </summary>
        Public Property NomeIndice As String
        Public Property NomeTabella As String
        Public Property SqlCreate As String

        Public Sub New(nome As String, tabella As String, sql As String)
            NomeIndice = nome
            NomeTabella = tabella
            SqlCreate = sql
        End Sub
    End Class

    ''' <summary>
    ''' Counts the rows in sys.indexes whose name matches and whose object_id belongs to the table.
    ''' For an unknown table, OBJECT_ID yields NULL, so the count is 0 and the result is False. The
    ''' connection must already be open.
    ''' </summary>
    Public Function IndiceEsiste(conn As SqlConnection,
                             nomeIndice As String,
                             nomeTabella As String) As Boolean

        Dim query = "SELECT COUNT(*) FROM sys.indexes WHERE name = @nomeIndice AND object_id = OBJECT_ID(@nomeTabella)"
        Using cmd As New SqlCommand(query, conn)
            cmd.Parameters.AddWithValue("@nomeIndice", nomeIndice)
            cmd.Parameters.AddWithValue("@nomeTabella", nomeTabella)
            Dim count As Integer = CInt(cmd.ExecuteScalar())
            Return count > 0
        End Using
    End Function

    ''' <summary>
    ''' Returns True only when the index was missing and SqlCreate ran without throwing. An existing
    ''' index returns False, and so does any exception from the check or the CREATE; the exception
    ''' is only written to the console.
    ''' </summary>
    Public Function CreaIndiceSeManca(conn As SqlConnection,
                                  indice As IndiceDefinizione) As Boolean
        Try
            If Not IndiceEsiste(conn, indice.NomeIndice, indice.NomeTabella) Then
                Using cmd As New SqlCommand(indice.SqlCreate, conn)
                    cmd.ExecuteNonQuery()
                    Return True
                End Using
            Else
                Return False
            End If
        Catch ex As Exception
            Console.WriteLine($"Errore creazione indice {indice.NomeIndice}: {ex.Message}")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Opens one connection and processes the definitions in list order on it. Because
    ''' CreaIndiceSeManca returns False both for an existing index and for a failure, the second
    ''' counter mixes the two cases, as the message says. An empty list gives two zero counts, and a
    ''' failure in conn.Open is not caught here.
    ''' </summary>
    Public Function AggiornaIndiciDatabase(connectionString As String,
                                           listaIndici As List(Of IndiceDefinizione)) As String
        Dim result As String = String.Empty
        Dim indiciCreati As Integer = 0
        Dim indiciGiaEsistenti As Integer = 0

        Using conn As New SqlConnection(connectionString)
            conn.Open()
            For Each ind In listaIndici
                If CreaIndiceSeManca(conn, ind) Then
                    Console.WriteLine($"Indice creato: {ind.NomeIndice}")
                    indiciCreati += 1
                Else
                    Console.WriteLine($"Indice già esistente o errore: {ind.NomeIndice}")
                    indiciGiaEsistenti += 1
                End If
            Next
        End Using

        Return $"Sono stati aggiornati {indiciCreati} indici, {indiciGiaEsistenti} indici già esistenti o con errori."
    End Function


End Module
