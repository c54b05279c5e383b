' Stands in for SQL Server: the start of the stand-in server. It listens on 127.0.0.1 and serves each
' connection of System.Data.SqlClient on its own thread.
'   mono SqlServerStandIn.exe [--port=14330] [--data=DIR] [--user=sa] [--password=sa]
' DIR holds master.sqlite (the list of databases, backup history) and the databases created without
' a FILENAME; STANDIN_TRACE=1 in the environment prints each packet.
Imports System.Net
Imports System.Net.Sockets

Friend Module Settings
    Public Port As Integer = 14330
    Public DataDir As String = "standin-data"
    Public User As String = "sa"
    Public Password As String = "sa"
End Module

Friend Module Program
    Sub Main(args As String())
        For Each a In args
            Dim kv = a.TrimStart("-"c).Split({"="c}, 2)
            If kv.Length < 2 Then Continue For
            Select Case kv(0).ToLowerInvariant()
                Case "port" : Settings.Port = CInt(kv(1))
                Case "data" : Settings.DataDir = kv(1)
                Case "user" : Settings.User = kv(1)
                Case "password" : Settings.Password = kv(1)
            End Select
        Next
        Settings.DataDir = Path.GetFullPath(Settings.DataDir)
        Directory.CreateDirectory(Settings.DataDir)
        Dim l As New TcpListener(IPAddress.Loopback, Settings.Port)
        l.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & Settings.Port & ", data in " & Settings.DataDir)
        Do
            Dim c = l.AcceptTcpClient()
            c.NoDelay = True
            Dim s As New TdsSession(c)
            Dim th As New Threading.Thread(AddressOf s.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub
End Module
