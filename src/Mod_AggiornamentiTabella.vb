Imports System.Data
Imports System.Data.SqlClient


''' <summary>
''' Checks and changes the SQL Server schema through INFORMATION_SCHEMA queries, run via
''' cl._DataSet, and DDL statements, each run on its own connection from GetConnectionString.
''' Callers can use the row counts from the existence checks to decide whether to create, drop,
''' rename or widen objects. AvviaAggiornamentoTabelle first makes sure TAB_PARAMETRI has a
''' NumVersione column, then compares that value with the running application's version.
''' </summary>
Module Mod_AggiornamentiTabella
    Private numVersione As Single
    Private pathCartellaDBLocale As String
    ''' <summary>
    ''' Returns the number of matching rows, so 0 means absent, and names in any schema count;
    ''' single quotes are doubled to keep the literal intact.
    ''' </summary>
    Public Function verificaEsistTabellaInDB(NomeTabella As String) As Integer
        Dim str As String = "select Table_name from Information_SCHEMA.tables where Table_name='" & Replace(NomeTabella, "'", "''") & "'"
        Dim ds As New DataSet
        ds = cl._DataSet(str, "Information_SCHEMA.tables")
        verificaEsistTabellaInDB = ds.Tables(0).Rows.Count
    End Function

    Public Function verificaEsistViewInDB(NomeView As String) As Integer
        Dim str As String = "select Table_name from Information_SCHEMA.VIEWS where Table_name='" & Replace(NomeView, "'", "''") & "'"
        Dim ds As New DataSet
        ds = cl._DataSet(str, "Information_SCHEMA.tables")
        verificaEsistViewInDB = ds.Tables(0).Rows.Count
    End Function

    Public Function verificaEsistColonnaInDB(NomeTabella As String, nomeCOlonna As String) As Integer
        Dim str As String = "select Table_name, column_name from Information_SCHEMA.columns where Table_name='" & Replace(NomeTabella, "'", "''") & "' and column_name='" & Replace(nomeCOlonna, "'", "''") & "'"
        Dim ds As New DataSet
        ds = cl._DataSet(str, "Information_SCHEMA.columns")
        verificaEsistColonnaInDB = ds.Tables(0).Rows.Count
    End Function
    ''' <summary>
    ''' The name and type text go into the statement unquoted, so TipoDati must be valid T-SQL such
    ''' as nvarchar(50); any failure, including an existing column, is silently swallowed.
    ''' </summary>
    Public Sub CreaColonnaInDB(NomeTabella As String, nomeCOlonna As String, TipoDati As String)
        Try
            Using conn As New SqlConnection(GetConnectionString)
                conn.Open()
                Dim str As String = "ALTER TABLE " & NomeTabella & " ADD " & nomeCOlonna & " " & TipoDati
                Dim comm As New SqlCommand(str, conn)
                comm.ExecuteReader()
                conn.Close()
            End Using

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Errors such as a missing table or a referencing constraint are caught and ignored, so the
    ''' caller never learns the drop failed.
    ''' </summary>
    Public Sub EliminaTabella(NomeTabella As String)
        Try
            Using conn As New SqlConnection(GetConnectionString)
                conn.Open()
                Dim str As String = "DROP TABLE " & NomeTabella
                Dim comm As New SqlCommand(str, conn)
                comm.ExecuteReader()
                conn.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub
    Public Sub EliminaColonnaInDB(NomeTabella As String, nomeCOlonna As String)
        Try
            Using conn As New SqlConnection(GetConnectionString)
                conn.Open()
                Dim str As String = "ALTER TABLE " & NomeTabella & " DROP COLUMN  " & nomeCOlonna
                Dim comm As New SqlCommand(str, conn)
                comm.ExecuteReader()
                conn.Close()
            End Using


        Catch ex As Exception

        End Try

    End Sub

    Public Sub EliminaVIncolo()
    End Sub


    ''' <summary>
    ''' Unlike the ALTER and DROP helpers, there is no Try, so a failed rename reaches the caller.
    ''' </summary>
    Public Sub RenameTable(OldTableName As String, NewTableName As String)
        Using conn As New SqlConnection(GetConnectionString)
            conn.Open()
            Dim str As String = "EXEC sp_rename '" & Replace(OldTableName, "'", "''") & "', '" & Replace(NewTableName, "'", "''") & "'; "    'Rinomina Tabella
            Dim comm As New SqlCommand(str, conn)
            comm.ExecuteReader()
            conn.Close()
        End Using
    End Sub
    Public Sub RenameColumn(TableName As String, OldColumn As String, NewColumn As String)
        Using conn As New SqlConnection(GetConnectionString)
            conn.Open()
            ' sp_rename needs the column as 'Table.Column' plus the 'COLUMN' object type; quotes in
            ' each part are doubled.
            Dim str As String = "EXEC sp_rename '" & Replace(TableName, "'", "''") & "." & Replace(OldColumn, "'", "''") & "', '" & Replace(NewColumn, "'", "''") & "', 'COLUMN'; "    'Rinomina Colonna
            Dim comm As New SqlCommand(str, conn)
            comm.ExecuteReader()
            conn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' TipoDati replaces the whole column definition, for example nvarchar(100) to widen text;
    ''' failures are swallowed.
    ''' </summary>
    Public Sub AumentaDimETipoColonna(NomeTabella As String, nomeCOlonna As String, TipoDati As String)
        Try
            Using conn As New SqlConnection(GetConnectionString)
                conn.Open()
                Dim str As String = "ALTER TABLE " & NomeTabella & " ALTER COLUMN " & nomeCOlonna & " " & TipoDati
                Dim comm As New SqlCommand(str, conn)
                comm.ExecuteReader()
                conn.Close()
            End Using
        Catch ex As Exception

        End Try

    End Sub

    Public Function AvviaAggiornamentoTabelle(strConnessione As String) As Boolean
        ' This must run first, because without the NumVersione column the SELECT below would fail.
        verificaEsistColNumVersione()
        Dim strVersione As String = Trim(cl.sqlScalar_str_stringaConnCorrente("SELECT NumVersione FROM TAB_PARAMETRI", strConnessione))
        Dim verDB As Version = Nothing
        If Not Version.TryParse(strVersione, verDB) Then
            verDB = New Version(0, 0)
        End If

        Dim verApp As New Version(Application.ProductVersion)
        If verApp > verDB Then
            AvviaAggiornamentoTabelle = True
        Else
            AvviaAggiornamentoTabelle = False
        End If
    End Function

    Public Sub verificaEsistColNumVersione()
        Dim conn As New SqlConnection(GetConnectionString)
        conn.Open()
        ' IF NOT EXISTS makes the statement repeatable, so the nvarchar(20) column is added only
        ' on the first run.
        Dim str As String = "IF NOT EXISTS (SELECT TABLE_NAME, COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NumVersione') " &
                            "ALTER TABLE TAB_PARAMETRI ADD NumVersione nvarchar(20) "
        Dim comm As New SqlCommand(str, conn)
        comm.ExecuteReader()
        conn.Close()
    End Sub


End Module
