' Stands in for SQL Server: the SQLite storage under the stand-in server (libsqlite3 through P/Invoke).
' One SqliteDb is one open SQLite file; T-SQL helper functions are registered on it (see Functions.vb).
Imports System.Runtime.InteropServices

Friend Class SqliteException
    Inherits Exception
    Public Sub New(msg As String)
        MyBase.New(msg)
    End Sub
End Class

''' <summary>One result of one SQLite statement: rows (when it has columns) or the changed-row count.</summary>
Friend Class StmtResult
    Public Names As New List(Of String)
    Public DeclTypes As New List(Of String)
    Public Rows As New List(Of Object())
    Public Changes As Integer
    Public IsQuery As Boolean
End Class

Friend Class SqliteDb
    Private Const L As String = "libsqlite3.so.0"
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Sub FuncCallback(ctx As IntPtr, argc As Integer, argv As IntPtr)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
    Public Delegate Function CollCallback(p As IntPtr, n1 As Integer, s1 As IntPtr, n2 As Integer, s2 As IntPtr) As Integer

    <DllImport(L)> Private Shared Function sqlite3_open_v2(fn As Byte(), ByRef db As IntPtr, flags As Integer, vfs As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_close_v2(db As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_busy_timeout(db As IntPtr, ms As Integer) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_prepare16_v2(db As IntPtr, sql As IntPtr, nBytes As Integer, ByRef stmt As IntPtr, ByRef tail As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_step(stmt As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_finalize(stmt As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_changes(db As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Sub sqlite3_interrupt(db As IntPtr)
    End Sub
    <DllImport(L)> Private Shared Function sqlite3_errmsg16(db As IntPtr) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_count(stmt As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_name16(stmt As IntPtr, i As Integer) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_decltype16(stmt As IntPtr, i As Integer) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_type(stmt As IntPtr, i As Integer) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_int64(stmt As IntPtr, i As Integer) As Long
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_double(stmt As IntPtr, i As Integer) As Double
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_text16(stmt As IntPtr, i As Integer) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_bytes16(stmt As IntPtr, i As Integer) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_blob(stmt As IntPtr, i As Integer) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_column_bytes(stmt As IntPtr, i As Integer) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_bind_parameter_count(stmt As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_bind_parameter_name(stmt As IntPtr, i As Integer) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_bind_int64(stmt As IntPtr, i As Integer, v As Long) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_bind_double(stmt As IntPtr, i As Integer, v As Double) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_bind_null(stmt As IntPtr, i As Integer) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_bind_text16(stmt As IntPtr, i As Integer, <MarshalAs(UnmanagedType.LPWStr)> v As String, n As Integer, d As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_bind_blob(stmt As IntPtr, i As Integer, v As Byte(), n As Integer, d As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_create_function_v2(db As IntPtr, name As Byte(), nArg As Integer, rep As Integer, app As IntPtr, f As FuncCallback, s As IntPtr, fin As IntPtr, destroy As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_create_collation_v2(db As IntPtr, name As Byte(), rep As Integer, arg As IntPtr, f As CollCallback, destroy As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_user_data(ctx As IntPtr) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_value_type(v As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_value_int64(v As IntPtr) As Long
    End Function
    <DllImport(L)> Private Shared Function sqlite3_value_double(v As IntPtr) As Double
    End Function
    <DllImport(L)> Private Shared Function sqlite3_value_text16(v As IntPtr) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_value_bytes16(v As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_value_blob(v As IntPtr) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_value_bytes(v As IntPtr) As Integer
    End Function
    <DllImport(L)> Private Shared Sub sqlite3_result_null(ctx As IntPtr)
    End Sub
    <DllImport(L)> Private Shared Sub sqlite3_result_int64(ctx As IntPtr, v As Long)
    End Sub
    <DllImport(L)> Private Shared Sub sqlite3_result_double(ctx As IntPtr, v As Double)
    End Sub
    <DllImport(L)> Private Shared Sub sqlite3_result_text16(ctx As IntPtr, <MarshalAs(UnmanagedType.LPWStr)> v As String, n As Integer, d As IntPtr)
    End Sub
    <DllImport(L)> Private Shared Sub sqlite3_result_blob(ctx As IntPtr, v As Byte(), n As Integer, d As IntPtr)
    End Sub
    <DllImport(L)> Private Shared Sub sqlite3_result_error16(ctx As IntPtr, <MarshalAs(UnmanagedType.LPWStr)> v As String, n As Integer)
    End Sub
    <DllImport(L)> Private Shared Function sqlite3_backup_init(dest As IntPtr, dn As Byte(), src As IntPtr, sn As Byte()) As IntPtr
    End Function
    <DllImport(L)> Private Shared Function sqlite3_backup_step(b As IntPtr, n As Integer) As Integer
    End Function
    <DllImport(L)> Private Shared Function sqlite3_backup_finish(b As IntPtr) As Integer
    End Function

    Private Shared ReadOnly Transient As New IntPtr(-1)
    Private Shared ReadOnly Funcs As New List(Of Func(Of Object(), Object))
    Private Shared ReadOnly FuncCb As New FuncCallback(AddressOf CallFunc)
    Private Shared ReadOnly NoCaseCb As New CollCallback(AddressOf NoCase)

    Public Handle As IntPtr
    Public ReadOnly Path As String

    Public Sub New(path As String)
        Me.Path = path
        Dim rc = sqlite3_open_v2(Utf8(path), Handle, &H2 Or &H4, IntPtr.Zero)
        If rc <> 0 Then Throw New SqliteException("Cannot open database file " & path)
        sqlite3_busy_timeout(Handle, 10000)
        sqlite3_create_collation_v2(Handle, Utf8("NOCASE"), 1, IntPtr.Zero, NoCaseCb, IntPtr.Zero)
    End Sub

    ''' <summary>NOCASE as SQL Server's default collation compares: ASCII letters without case, trailing spaces ignored ('a' = 'A ').</summary>
    Private Shared Function NoCase(p As IntPtr, n1 As Integer, s1 As IntPtr, n2 As Integer, s2 As IntPtr) As Integer
        While n1 > 0 AndAlso Marshal.ReadByte(s1, n1 - 1) = 32 : n1 -= 1 : End While
        While n2 > 0 AndAlso Marshal.ReadByte(s2, n2 - 1) = 32 : n2 -= 1 : End While
        For i = 0 To Math.Min(n1, n2) - 1
            Dim a = Marshal.ReadByte(s1, i), b = Marshal.ReadByte(s2, i)
            If a >= 65 AndAlso a <= 90 Then a += 32
            If b >= 65 AndAlso b <= 90 Then b += 32
            If a <> b Then Return CInt(a) - CInt(b)
        Next
        Return n1 - n2
    End Function

    ''' <summary>Stops the statement running on this connection (a cancelled command).</summary>
    Public Sub Interrupt()
        If Handle <> IntPtr.Zero Then sqlite3_interrupt(Handle)
    End Sub

    Public Sub Close()
        If Handle <> IntPtr.Zero Then sqlite3_close_v2(Handle)
        Handle = IntPtr.Zero
    End Sub

    Private Shared Function Utf8(s As String) As Byte()
        Return Encoding.UTF8.GetBytes(s & ChrW(0))
    End Function

    Public Function LastError() As String
        Return Marshal.PtrToStringUni(sqlite3_errmsg16(Handle))
    End Function

    ''' <summary>Runs every statement in sql; @names are bound from pars (a missing one is an error).</summary>
    Public Function Exec(sql As String, Optional pars As Dictionary(Of String, Object) = Nothing) As List(Of StmtResult)
        Dim results As New List(Of StmtResult)
        Dim mem = Marshal.StringToHGlobalUni(sql)
        Try
            Dim p = mem
            Dim endP = mem + sql.Length * 2
            While p.ToInt64() < endP.ToInt64()
                Dim stmt As IntPtr, tail As IntPtr
                Dim remaining = CInt(endP.ToInt64() - p.ToInt64())
                If sqlite3_prepare16_v2(Handle, p, remaining, stmt, tail) <> 0 Then Throw New SqliteException(LastError())
                p = tail
                If stmt = IntPtr.Zero Then Continue While
                Try
                    results.Add(RunStmt(stmt, pars))
                Finally
                    sqlite3_finalize(stmt)
                End Try
            End While
        Finally
            Marshal.FreeHGlobal(mem)
        End Try
        Return results
    End Function

    Private Function RunStmt(stmt As IntPtr, pars As Dictionary(Of String, Object)) As StmtResult
        Dim n = sqlite3_bind_parameter_count(stmt)
        For i = 1 To n
            Dim name = Marshal.PtrToStringAnsi(sqlite3_bind_parameter_name(stmt, i))
            Dim v As Object = Nothing
            If name Is Nothing OrElse pars Is Nothing OrElse Not pars.TryGetValue(name, v) Then
                Throw New SqliteException("Must declare the scalar variable """ & name & """.")
            End If
            Bind(stmt, i, v)
        Next
        Dim r As New StmtResult
        Dim cols = sqlite3_column_count(stmt)
        r.IsQuery = cols > 0
        For i = 0 To cols - 1
            r.Names.Add(Marshal.PtrToStringUni(sqlite3_column_name16(stmt, i)))
            Dim dt = sqlite3_column_decltype16(stmt, i)
            r.DeclTypes.Add(If(dt = IntPtr.Zero, Nothing, Marshal.PtrToStringUni(dt)))
        Next
        Do
            Dim rc = sqlite3_step(stmt)
            If rc = 101 Then Exit Do
            If rc <> 100 Then Throw New SqliteException(LastError())
            Dim row(cols - 1) As Object
            For i = 0 To cols - 1
                Select Case sqlite3_column_type(stmt, i)
                    Case 1 : row(i) = sqlite3_column_int64(stmt, i)
                    Case 2 : row(i) = sqlite3_column_double(stmt, i)
                    Case 3
                        Dim t = sqlite3_column_text16(stmt, i)
                        row(i) = Marshal.PtrToStringUni(t, sqlite3_column_bytes16(stmt, i) \ 2)
                    Case 4
                        Dim b = sqlite3_column_blob(stmt, i)
                        Dim len = sqlite3_column_bytes(stmt, i)
                        Dim arr(len - 1) As Byte
                        If len > 0 Then Marshal.Copy(b, arr, 0, len)
                        row(i) = arr
                    Case Else : row(i) = Nothing
                End Select
            Next
            r.Rows.Add(row)
        Loop
        If Not r.IsQuery Then r.Changes = sqlite3_changes(Handle)
        Return r
    End Function

    Private Shared Sub Bind(stmt As IntPtr, i As Integer, v As Object)
        If v Is Nothing OrElse TypeOf v Is DBNull Then
            sqlite3_bind_null(stmt, i)
        ElseIf TypeOf v Is Byte() Then
            Dim b = DirectCast(v, Byte())
            sqlite3_bind_blob(stmt, i, b, b.Length, Transient)
        ElseIf TypeOf v Is String Then
            Dim s = DirectCast(v, String)
            sqlite3_bind_text16(stmt, i, s, s.Length * 2, Transient)
        ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
            sqlite3_bind_double(stmt, i, CDbl(v))
        Else
            sqlite3_bind_int64(stmt, i, CLng(v))
        End If
    End Sub

    ''' <summary>Adds a scalar SQL function backed by .NET code (args: Nothing/Long/Double/String/Byte()).</summary>
    Public Sub AddFunction(name As String, nArg As Integer, f As Func(Of Object(), Object))
        Dim id As Integer
        SyncLock Funcs
            id = Funcs.IndexOf(f)
            If id < 0 Then Funcs.Add(f) : id = Funcs.Count - 1
        End SyncLock
        sqlite3_create_function_v2(Handle, Utf8(name), nArg, 1, New IntPtr(id), FuncCb, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero)
    End Sub

    Private Shared Sub CallFunc(ctx As IntPtr, argc As Integer, argv As IntPtr)
        Try
            Dim args(argc - 1) As Object
            For i = 0 To argc - 1
                Dim v = Marshal.ReadIntPtr(argv, i * IntPtr.Size)
                Select Case sqlite3_value_type(v)
                    Case 1 : args(i) = sqlite3_value_int64(v)
                    Case 2 : args(i) = sqlite3_value_double(v)
                    Case 3 : args(i) = Marshal.PtrToStringUni(sqlite3_value_text16(v), sqlite3_value_bytes16(v) \ 2)
                    Case 4
                        Dim len = sqlite3_value_bytes(v)
                        Dim arr(len - 1) As Byte
                        If len > 0 Then Marshal.Copy(sqlite3_value_blob(v), arr, 0, len)
                        args(i) = arr
                    Case Else : args(i) = Nothing
                End Select
            Next
            Dim f As Func(Of Object(), Object)
            SyncLock Funcs
                f = Funcs(sqlite3_user_data(ctx).ToInt32())
            End SyncLock
            Dim r = f(args)
            If r Is Nothing Then
                sqlite3_result_null(ctx)
            ElseIf TypeOf r Is String Then
                sqlite3_result_text16(ctx, r, CStr(r).Length * 2, Transient)
            ElseIf TypeOf r Is Byte() Then
                sqlite3_result_blob(ctx, r, DirectCast(r, Byte()).Length, Transient)
            ElseIf TypeOf r Is Double OrElse TypeOf r Is Decimal OrElse TypeOf r Is Single Then
                sqlite3_result_double(ctx, CDbl(r))
            Else
                sqlite3_result_int64(ctx, CLng(r))
            End If
        Catch ex As Exception
            sqlite3_result_error16(ctx, ex.Message, -1)
        End Try
    End Sub

    ''' <summary>Copies the whole content of src into this database (SQLite online backup).</summary>
    Public Sub CopyFrom(src As SqliteDb)
        Dim b = sqlite3_backup_init(Handle, Utf8("main"), src.Handle, Utf8("main"))
        If b = IntPtr.Zero Then Throw New SqliteException(LastError())
        sqlite3_backup_step(b, -1)
        If sqlite3_backup_finish(b) <> 0 Then Throw New SqliteException(LastError())
    End Sub
End Class
