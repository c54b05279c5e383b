' Stands in for DatabaseUpdater.exe, the maker's separate database updater, which the project doesn't hold.
' The program starts it from its own folder (FormAggiornamenti.EseguiUpdaterDatabase, PathStrConnessione's
' "Test DatabaseUpdater") and reads back its exit code, and standard error when that is not 0:
'   DatabaseUpdater.exe --database=BM [--versione=3.0.2.0] [--connectionString="Data Source=..."]
' It opens the connection it is given (without --connectionString, the program's own one in
' ConfigDB\connections.config beside it) and exits 0; when it can't, it writes why on standard error and exits 1.
Imports System.Data.SqlClient
Imports System.Xml.Linq

Friend Module Program
    Function Main(args As String()) As Integer
        Dim database = "", versione = "", server = "", conn As String = Nothing
        For Each a In args
            Dim kv = a.TrimStart("-"c).Split({"="c}, 2)
            If kv.Length < 2 Then Continue For
            Select Case kv(0).ToLowerInvariant()
                Case "database" : database = kv(1)
                Case "versione" : versione = kv(1)
                Case "connectionstring" : conn = kv(1)
            End Select
        Next
        Try
            If conn Is Nothing Then
                Dim file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfigDB", "connections.config")
                conn = XDocument.Load(file).Root.Elements("add").
                    First(Function(e) String.Equals(CStr(e.Attribute("name")), "GalsaNor.My.MySettings.BelbeRelConnectionString", StringComparison.OrdinalIgnoreCase)).
                    Attribute("connectionString").Value
            End If
            Using cn As New SqlConnection(conn)
                server = cn.DataSource
                cn.Open()
                Console.WriteLine("Database " & database & " " & versione & ": connessione a " & cn.DataSource & ", " & cn.Database & " riuscita.")
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("Connessione al database " & server & " non riuscita: " & ex.Message)
            Return 1
        End Try
    End Function
End Module
