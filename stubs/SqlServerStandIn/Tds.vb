' Stands in for SQL Server: the TDS 7.4 side of the stand-in server, as System.Data.SqlClient speaks it
' (PRELOGIN without encryption, LOGIN7 with a SQL login, SQL batch, RPC sp_executesql, transaction
' manager requests, attention), answering with LOGINACK, ENVCHANGE, COLMETADATA/ROW, DONE and ERROR.
Imports System.Net.Sockets
Imports System.Numerics

''' <summary>What the engine hands back to the protocol side, in order.</summary>
Friend Class Outcome
    Public Kind As String          ' "rows", "count", "done", "env", "error"
    Public Result As StmtResult
    Public Count As Integer = -1
    Public CurCmd As Integer
    Public EnvType As Integer
    Public EnvNew As Object, EnvOld As Object
    Public Number As Integer
    Public Message As String
    Public TypeHints As String()
End Class

Friend Class TokenWriter
    Inherits BinaryWriter
    Public Sub New()
        MyBase.New(New MemoryStream(), Encoding.Unicode)
    End Sub
    Public Function Bytes() As Byte()
        Flush()
        Return DirectCast(BaseStream, MemoryStream).ToArray()
    End Function
    Public Sub BVarChar(s As String)
        s = If(s, "")
        Write(CByte(s.Length)) : Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub USVarChar(s As String)
        s = If(s, "")
        Write(CUShort(s.Length)) : Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        Write(token) : Write(CUShort(status)) : Write(CUShort(curCmd)) : Write(count)
    End Sub
    Public Sub EnvChange(type As Integer, newV As Object, oldV As Object)
        Dim t As New TokenWriter
        t.Write(CByte(type))
        For Each v In {newV, oldV}
            If TypeOf v Is Byte() Then
                t.Write(CByte(DirectCast(v, Byte()).Length)) : t.Write(DirectCast(v, Byte()))
            Else
                t.BVarChar(CStr(v))
            End If
        Next
        Dim b = t.Bytes()
        Write(CByte(&HE3)) : Write(CUShort(b.Length)) : Write(b)
    End Sub
    Public Sub ErrorToken(number As Integer, msg As String, cls As Integer)
        Dim t As New TokenWriter
        t.Write(number) : t.Write(CByte(1)) : t.Write(CByte(cls))
        t.USVarChar(msg) : t.BVarChar("STANDIN") : t.BVarChar("") : t.Write(1)
        Dim b = t.Bytes()
        Write(CByte(&HAA)) : Write(CUShort(b.Length)) : Write(b)
    End Sub
End Class

Friend Class TdsSession
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly client As TcpClient
    Private ReadOnly net As NetworkStream
    Private packetSize As Integer = 4096
    Private eng As Engine
    Private Shared nextSpid As Integer = 51
    Private ReadOnly spid As Integer

    Public Sub New(c As TcpClient)
        client = c : net = c.GetStream()
        spid = Threading.Interlocked.Increment(nextSpid)
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If Environment.GetEnvironmentVariable("STANDIN_TRACE") IsNot Nothing Then Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " <- type " & type & " status " & status & " len " & msg.Length)
                Select Case type
                    Case &H12 : Send(PreloginReply())
                    Case &H10
                        If Not Login(msg) Then Exit Do
                    Case &H1, &H3, &HE
                        If (status And &H18) <> 0 Then eng.Reset((status And &H10) <> 0)
                        Dim outs As List(Of Outcome)
                        ' an attention (cancel) that comes while the request runs stops it
                        Dim finished = False, attention = False
                        Dim watcher As New Threading.Thread(Sub()
                                                                While Not Threading.Volatile.Read(finished)
                                                                    If client.Client.Poll(20000, SelectMode.SelectRead) AndAlso Not Threading.Volatile.Read(finished) Then
                                                                        Dim h = ReadFull(8)
                                                                        If h Is Nothing OrElse h(0) <> 6 Then Exit While
                                                                        Threading.Volatile.Write(attention, True)
                                                                        If Environment.GetEnvironmentVariable("STANDIN_TRACE") IsNot Nothing Then Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " <- attention")
                                                                        eng.Interrupt()
                                                                        Exit While
                                                                    End If
                                                                End While
                                                            End Sub) With {.IsBackground = True}
                        watcher.Start()
                        Try
                            If type = &H1 Then
                                outs = eng.RunBatch(Encoding.Unicode.GetString(msg, SkipHeaders(msg), msg.Length - SkipHeaders(msg)), Nothing, False)
                            ElseIf type = &H3 Then
                                outs = Rpc(msg)
                            Else
                                outs = TransactionRequest(msg)
                            End If
                        Catch ex As Exception
                            outs = New List(Of Outcome) From {New Outcome With {.Kind = "error", .Number = 50000, .Message = ex.Message}}
                        End Try
                        Threading.Volatile.Write(finished, True)
                        If Threading.Volatile.Read(attention) Then
                            Dim a As New TokenWriter
                            a.Done(&HFD, &H20, 0, 0)
                            Send(a.Bytes())
                        Else
                            Send(Encode(outs, type = &H3))
                        End If
                    Case &H6
                        Dim t As New TokenWriter
                        t.Done(&HFD, &H20, 0, 0)
                        Send(t.Bytes())
                    Case Else
                        Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("session " & spid & ": " & ex.ToString())
        Finally
            If eng IsNot Nothing Then eng.Close()
            client.Close()
        End Try
    End Sub

    Private Function ReadFull(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = net.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim first = True
        Do
            Dim h = ReadFull(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim len = h(2) * 256 + h(3)
            Dim body = ReadFull(len - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub Send(data As Byte())
        If Environment.GetEnvironmentVariable("STANDIN_TRACE") IsNot Nothing Then Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " -> " & Left(BitConverter.ToString(data), 200))
        Dim max = packetSize - 8
        Dim off = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - off)
            Dim last = off + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = If(last, CByte(1), CByte(0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255)
            p(4) = CByte(spid >> 8) : p(5) = CByte(spid And 255) : p(6) = CByte(id And 255)
            Buffer.BlockCopy(data, off, p, 8, n)
            net.Write(p, 0, p.Length)
            off += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Shared Function PreloginReply() As Byte()
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS
        Dim opts As Byte()() = {New Byte() {11, 0, 8, &H34, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim ids As Byte() = {0, 1, 2, 3, 4}
        Dim ms As New MemoryStream
        Dim off = ids.Length * 5 + 1
        For i = 0 To ids.Length - 1
            ms.WriteByte(ids(i)) : ms.WriteByte(CByte(off >> 8)) : ms.WriteByte(CByte(off And 255))
            ms.WriteByte(0) : ms.WriteByte(CByte(opts(i).Length))
            off += opts(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each o In opts : ms.Write(o, 0, o.Length) : Next
        Return ms.ToArray()
    End Function

    Private Shared Function LoginString(m As Byte(), pos As Integer) As String
        Dim off = BitConverter.ToUInt16(m, pos), cch = BitConverter.ToUInt16(m, pos + 2)
        Return Encoding.Unicode.GetString(m, off, cch * 2)
    End Function

    Private Function Login(m As Byte()) As Boolean
        Dim wanted = BitConverter.ToInt32(m, 8)
        Dim user = LoginString(m, 40)
        Dim pOff = BitConverter.ToUInt16(m, 44), pLen = BitConverter.ToUInt16(m, 46)
        Dim pw(pLen * 2 - 1) As Byte
        For i = 0 To pw.Length - 1
            Dim b = m(pOff + i) Xor &HA5
            pw(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        Dim password = Encoding.Unicode.GetString(pw)
        Dim db = LoginString(m, 68)
        Dim t As New TokenWriter
        If Not String.Equals(user, Settings.User, StringComparison.OrdinalIgnoreCase) OrElse password <> Settings.Password Then
            t.ErrorToken(18456, "Login failed for user '" & user & "'.", 14)
            t.Done(&HFD, 2, 0, 0)
            Send(t.Bytes())
            Return False
        End If
        If db = "" Then db = "master"
        eng = New Engine(spid)
        eng.OnKill = Sub() client.Close()
        Try
            eng.Open(db, True)
        Catch ex As Exception
            t.ErrorToken(4060, "Cannot open database """ & db & """ requested by the login. The login failed.", 11)
            t.Done(&HFD, 2, 0, 0)
            Send(t.Bytes())
            Return False
        End Try
        If wanted >= 512 AndAlso wanted <= 32767 Then packetSize = wanted
        t.EnvChange(1, eng.CurrentDb, "master")
        t.EnvChange(7, Collation, New Byte() {})
        t.EnvChange(4, packetSize.ToString(), "4096")
        Dim la As New TokenWriter
        la.Write(CByte(1)) : la.Write(New Byte() {&H74, 0, 0, 4})
        la.BVarChar("Microsoft SQL Server") : la.Write(New Byte() {11, 0, 8, &H34})
        Dim lb = la.Bytes()
        t.Write(CByte(&HAD)) : t.Write(CUShort(lb.Length)) : t.Write(lb)
        t.Done(&HFD, 0, 0, 0)
        Send(t.Bytes())
        Return True
    End Function

    Private Shared Function SkipHeaders(m As Byte()) As Integer
        Return BitConverter.ToInt32(m, 0)
    End Function

    Private Function TransactionRequest(m As Byte()) As List(Of Outcome)
        Dim p = SkipHeaders(m)
        Dim req = BitConverter.ToUInt16(m, p) : p += 2
        Dim name = ""
        Select Case req
            Case 5 : p += 1 : name = Encoding.Unicode.GetString(m, p + 1, m(p) * 2) : Return eng.TranCommand("BEGIN", name)
            Case 7 : Return eng.TranCommand("COMMIT", "")
            Case 8 : name = Encoding.Unicode.GetString(m, p + 1, m(p) * 2) : Return eng.TranCommand("ROLLBACK", name)
            Case 9 : name = Encoding.Unicode.GetString(m, p + 1, m(p) * 2) : Return eng.TranCommand("SAVE", name)
        End Select
        Throw New Exception("Transaction manager request " & req & " is not supported by the stand-in.")
    End Function

    ' ---------------- RPC ----------------
    Private Function Rpc(m As Byte()) As List(Of Outcome)
        Dim r As New BinaryReader(New MemoryStream(m))
        r.BaseStream.Position = SkipHeaders(m)
        Dim nameLen = r.ReadUInt16()
        Dim procName As String
        If nameLen = &HFFFF Then
            Dim id = r.ReadUInt16()
            procName = If(id = 10, "sp_executesql", "proc#" & id)
        Else
            procName = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
        End If
        r.ReadUInt16()
        Dim pars As New List(Of KeyValuePair(Of String, Object))
        outputs = New List(Of Tuple(Of Integer, String, Col))
        While r.BaseStream.Position < m.Length
            Dim pn = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            Dim flags = r.ReadByte()
            If (flags And 1) <> 0 Then outputs.Add(Tuple.Create(pars.Count, pn, ColOfType(m, CInt(r.BaseStream.Position))))
            pars.Add(New KeyValuePair(Of String, Object)(pn, ReadParam(r)))
        End While
        If Not procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Return eng.RunBatch("EXEC " & procName & " " & String.Join(", ", pars.Select(Function(kv) Literal(kv.Value))), Nothing, True)
        End If
        Dim dict As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim declared = If(pars.Count > 1, CStr(pars(1).Value), "")
        Dim names = Text.RegularExpressions.Regex.Matches(If(declared, ""), "@\w+").Cast(Of Text.RegularExpressions.Match).Select(Function(x) x.Value).ToList()
        For i = 2 To pars.Count - 1
            Dim n = If(pars(i).Key <> "", pars(i).Key, If(i - 2 < names.Count, names(i - 2), "@p" & i))
            dict(n) = pars(i).Value
        Next
        outputDict = dict
        Return eng.RunBatch(CStr(pars(0).Value), dict, True)
    End Function

    Private outputs As List(Of Tuple(Of Integer, String, Col))
    Private outputDict As Dictionary(Of String, Object)

    ''' <summary>The SQL type an RPC parameter was declared with (from its TYPE_INFO), for its RETURNVALUE.</summary>
    Private Shared Function ColOfType(m As Byte(), p As Integer) As Col
        Dim c As New Col With {.Name = ""}
        Select Case m(p)
            Case &H30 : c.Kind = "tinyint"
            Case &H34 : c.Kind = "smallint"
            Case &H38 : c.Kind = "int"
            Case &H7F : c.Kind = "bigint"
            Case &H26 : c.Kind = If(m(p + 1) = 1, "tinyint", If(m(p + 1) = 2, "smallint", If(m(p + 1) = 4, "int", "bigint")))
            Case &H32, &H68 : c.Kind = "bit"
            Case &H3B : c.Kind = "real"
            Case &H3E : c.Kind = "float"
            Case &H6D : c.Kind = If(m(p + 1) = 4, "real", "float")
            Case &H3C, &H7A, &H6E : c.Kind = "money"
            Case &H3D, &H3A, &H6F : c.Kind = "datetime"
            Case &H28 : c.Kind = "date"
            Case &H2A : c.Kind = "datetime2"
            Case &H24 : c.Kind = "guid"
            Case &H6A, &H6C : c.Kind = "decimal" : c.Prec = m(p + 2) : c.Scale = m(p + 3)
            Case &HA5, &HAD, &H22 : c.Kind = "varbinarymax"
            Case Else : c.Kind = "nvarcharmax"
        End Select
        Return c
    End Function

    Private Shared Function Literal(v As Object) As String
        If v Is Nothing Then Return "NULL"
        If TypeOf v Is String Then Return "N'" & CStr(v).Replace("'", "''") & "'"
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function CodePageEncoding(coll As Byte()) As Encoding
        Dim lcid = CInt(coll(0)) Or (CInt(coll(1)) << 8) Or ((CInt(coll(2)) And &HF) << 16)
        Try
            Return Encoding.GetEncoding(New CultureInfo(lcid).TextInfo.ANSICodePage)
        Catch
            Return Encoding.GetEncoding(1252)
        End Try
    End Function

    Private Shared Function ReadPlp(r As BinaryReader) As Byte()
        Dim total = r.ReadUInt64()
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = r.ReadInt32()
            If n = 0 Then Exit Do
            Dim b = r.ReadBytes(n) : ms.Write(b, 0, b.Length)
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads TYPE_INFO and value of one RPC parameter into Nothing/Long/Double/Decimal/String/Byte()/DateTime/Guid.</summary>
    Private Shared Function ReadParam(r As BinaryReader) As Object
        Dim t = r.ReadByte()
        Select Case t
            Case &H1F : Return Nothing
            Case &H30 : Return CLng(r.ReadByte())
            Case &H34 : Return CLng(r.ReadInt16())
            Case &H38 : Return CLng(r.ReadInt32())
            Case &H7F : Return r.ReadInt64()
            Case &H32 : Return CLng(r.ReadByte())
            Case &H3B : Return CDbl(r.ReadSingle())
            Case &H3E : Return r.ReadDouble()
            Case &H3C : Return Money(r, 8)
            Case &H7A : Return Money(r, 4)
            Case &H3D : Return DateTimeValue(r, 8)
            Case &H3A : Return DateTimeValue(r, 4)
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F, &H6A, &H6C
                r.ReadByte()
                Dim prec = 0, scale = 0
                If t = &H6A OrElse t = &H6C Then prec = r.ReadByte() : scale = r.ReadByte()
                Dim len = r.ReadByte()
                If len = 0 Then Return Nothing
                Select Case t
                    Case &H24 : Return New Guid(r.ReadBytes(16))
                    Case &H26
                        Select Case len
                            Case 1 : Return CLng(r.ReadByte())
                            Case 2 : Return CLng(r.ReadInt16())
                            Case 4 : Return CLng(r.ReadInt32())
                            Case Else : Return r.ReadInt64()
                        End Select
                    Case &H68 : Return CLng(r.ReadByte())
                    Case &H6D : Return If(len = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                    Case &H6E : Return Money(r, len)
                    Case &H6F : Return DateTimeValue(r, len)
                    Case Else
                        Dim sign = r.ReadByte()
                        Dim mag As New BigInteger(r.ReadBytes(len - 1).Concat({CByte(0)}).ToArray())
                        Dim d = CDec(mag) / CDec(Math.Pow(10, scale))
                        Return If(sign = 0, -d, d)
                End Select
            Case &H28
                Dim len = r.ReadByte()
                If len = 0 Then Return Nothing
                Dim b = r.ReadBytes(3)
                Return New DateTime(1, 1, 1).AddDays(CInt(b(0)) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case &H29, &H2A, &H2B
                Dim scale = r.ReadByte()
                Dim len = r.ReadByte()
                If len = 0 Then Return Nothing
                Dim tl = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim tb = r.ReadBytes(tl).Concat(New Byte(7 - tl) {}).ToArray()
                Dim ticks = BitConverter.ToInt64(tb, 0) * CLng(Math.Pow(10, 7 - scale))
                If t = &H29 Then Return New DateTime(1900, 1, 1).AddTicks(ticks).ToString("HH:mm:ss.fffffff")
                Dim b = r.ReadBytes(3)
                If t = &H2B Then r.ReadInt16()
                Return New DateTime(1, 1, 1).AddDays(CInt(b(0)) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)).AddTicks(ticks)
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim maxLen = r.ReadUInt16()
                Dim coll As Byte() = Nothing
                If t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF Then coll = r.ReadBytes(5)
                Dim data As Byte()
                If maxLen = &HFFFF Then
                    data = ReadPlp(r)
                Else
                    Dim len = r.ReadUInt16()
                    data = If(len = &HFFFF, Nothing, r.ReadBytes(len))
                End If
                If data Is Nothing Then Return Nothing
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(data)
                If t = &HA7 OrElse t = &HAF Then Return CodePageEncoding(coll).GetString(data)
                Return data
            Case &H22, &H23, &H63
                r.ReadInt32()
                Dim coll As Byte() = Nothing
                If t <> &H22 Then coll = r.ReadBytes(5)
                Dim len = r.ReadInt32()
                If len = -1 Then Return Nothing
                Dim data = r.ReadBytes(len)
                If t = &H63 Then Return Encoding.Unicode.GetString(data)
                If t = &H23 Then Return CodePageEncoding(coll).GetString(data)
                Return data
        End Select
        Throw New Exception("The stand-in does not read parameters of TDS type 0x" & t.ToString("X2") & ".")
    End Function

    Private Shared Function Money(r As BinaryReader, len As Integer) As Decimal
        If len = 4 Then Return r.ReadInt32() / 10000D
        Dim hi = CLng(r.ReadInt32()), lo = CLng(r.ReadUInt32())
        Return ((hi << 32) Or lo) / 10000D
    End Function

    Private Shared Function DateTimeValue(r As BinaryReader, len As Integer) As DateTime
        If len = 4 Then
            Dim d = r.ReadUInt16(), mi = r.ReadUInt16()
            Return New DateTime(1900, 1, 1).AddDays(d).AddMinutes(mi)
        End If
        Dim days = r.ReadInt32(), ticks = r.ReadUInt32()
        Return New DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0))
    End Function

    ' ---------------- results ----------------
    Private Function Encode(outs As List(Of Outcome), rpc As Boolean) As Byte()
        Dim t As New TokenWriter
        Dim doneTok As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
        Dim lastDone = -1L
        Dim failed = False
        For Each o In outs
            Select Case o.Kind
                Case "rows"
                    Dim n = WriteRows(t, o)
                    lastDone = t.BaseStream.Position
                    t.Done(doneTok, If(eng.NoCount, 1, &H11), &HC1, n)
                Case "count"
                    lastDone = t.BaseStream.Position
                    If o.Count >= 0 AndAlso Not eng.NoCount Then
                        t.Done(doneTok, &H11, o.CurCmd, o.Count)
                    Else
                        t.Done(doneTok, 1, o.CurCmd, 0)
                    End If
                Case "env"
                    t.EnvChange(o.EnvType, o.EnvNew, o.EnvOld)
                Case "error"
                    t.ErrorToken(If(o.Number = 0, 50000, o.Number), o.Message, 16)
                    lastDone = t.BaseStream.Position
                    t.Done(doneTok, 3, 0, 0)
                    failed = True
            End Select
        Next
        If rpc Then
            t.Write(CByte(&H79)) : t.Write(If(failed, -6, 0))
            For Each o In If(outputs, New List(Of Tuple(Of Integer, String, Col)))
                Dim v As Object = Nothing
                If outputDict IsNot Nothing Then outputDict.TryGetValue(o.Item2, v)
                Dim c = o.Item3
                Try
                    v = ToKind(v, c)
                Catch ex As Exception
                    v = Nothing
                End Try
                t.Write(CByte(&HAC)) : t.Write(CUShort(o.Item1)) : t.BVarChar(o.Item2) : t.Write(CByte(1)) : t.Write(0) : t.Write(CUShort(9))
                WriteTypeInfo(t, c)
                WriteValue(t, c, v)
            Next
            outputs = Nothing : outputDict = Nothing
            t.Done(&HFE, If(failed, 2, 0), &HE0, 0)
        ElseIf lastDone < 0 Then
            t.Done(&HFD, 0, 0, 0)
        End If
        Dim b = t.Bytes()
        If Not rpc AndAlso lastDone >= 0 Then b(CInt(lastDone) + 1) = CByte(b(CInt(lastDone) + 1) And &HFE)
        Return b
    End Function

    Private Class Col
        Public Name, Kind As String
        Public Prec As Integer = 18, Scale As Integer, Size As Integer = 4000
        Public Identity As Boolean
    End Class

    Private Shared Function BaseType(decl As String, ByRef p As Integer, ByRef s As Integer) As String
        If decl Is Nothing Then Return Nothing
        Dim m = Text.RegularExpressions.Regex.Match(decl.ToLowerInvariant(), "^\s*([a-z_0-9]+)\s*(?:\(\s*(-?\d+)\s*(?:,\s*(\d+))?\))?")
        If Not m.Success Then Return Nothing
        If m.Groups(2).Success Then p = CInt(m.Groups(2).Value)
        If m.Groups(3).Success Then s = CInt(m.Groups(3).Value)
        Select Case m.Groups(1).Value
            Case "int", "integer" : Return "int"
            Case "bigint", "smallint", "tinyint", "bit", "money", "real", "date", "datetime2", "time" : Return m.Groups(1).Value
            Case "smallmoney" : Return "money"
            Case "decimal", "numeric" : Return "decimal"
            Case "float", "double" : Return "float"
            Case "datetime", "smalldatetime" : Return "datetime"
            Case "uniqueidentifier" : Return "guid"
            Case "varbinary", "binary", "image", "blob", "timestamp", "rowversion" : Return "varbinary"
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "xml", "sysname" : Return "nvarchar"
        End Select
        Return Nothing
    End Function

    ' SQL Server's data-type precedence, highest first (a UNION's column takes the highest of its branches).
    Private Shared ReadOnly Precedence As String() = {"datetime2", "datetime", "date", "time", "float", "real", "decimal", "money", "bigint", "int", "smallint", "tinyint", "bit", "guid", "nvarchar", "varbinary"}
    Friend Shared Function Rank(decl As String) As Integer
        Dim p = 0, s = 0, i = Array.IndexOf(Precedence, BaseType(decl, p, s))
        Return If(i < 0, Precedence.Length, i)
    End Function

    Private Shared ReadOnly DateRx As New Text.RegularExpressions.Regex("^\d{4}-\d\d-\d\d(T\d\d:\d\d:\d\d(\.\d+)?)?$")

    ''' <summary>Picks a SQL type per column (declared type, or what the values are) and converts the values to it.</summary>
    Private Shared Function Describe(res As StmtResult, hints As String()) As List(Of Col)
        Dim cols As New List(Of Col)
        For i = 0 To res.Names.Count - 1
            Dim c As New Col With {.Name = res.Names(i)}
            Dim p = -99, s = 0
            Dim decl = res.DeclTypes(i)
            If hints IsNot Nothing AndAlso i < hints.Length AndAlso (decl Is Nothing OrElse hints(i) IsNot Nothing AndAlso Rank(hints(i)) < Rank(decl)) Then decl = hints(i)
            c.Kind = BaseType(decl, p, s)
            If c.Kind = "decimal" Then
                c.Prec = If(p > 0, p, 18) : c.Scale = s
            End If
            If c.Kind Is Nothing Then
                Dim kinds As New HashSet(Of String)
                For Each row In res.Rows
                    Dim v = row(i)
                    If v Is Nothing Then Continue For
                    If TypeOf v Is Long Then
                        kinds.Add(If(CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue, "int", "bigint"))
                    ElseIf TypeOf v Is Double Then
                        kinds.Add("float")
                    ElseIf TypeOf v Is Byte() Then
                        kinds.Add("varbinary")
                    ElseIf DateRx.IsMatch(CStr(v)) Then
                        kinds.Add("datetime")
                    Else
                        kinds.Add("nvarchar")
                    End If
                Next
                If kinds.Count = 0 Then
                    c.Kind = "nvarchar"
                ElseIf kinds.Count = 1 Then
                    c.Kind = kinds.First()
                ElseIf kinds.All(Function(k) k = "int" OrElse k = "bigint") Then
                    c.Kind = "bigint"
                ElseIf kinds.All(Function(k) k = "int" OrElse k = "bigint" OrElse k = "float") Then
                    c.Kind = "float"
                Else
                    c.Kind = "nvarchar"
                End If
            End If
            ' convert; a value that does not fit the type turns the column into text
            Try
                For Each row In res.Rows
                    row(i) = ToKind(row(i), c)
                Next
            Catch ex As Exception
                c.Kind = "nvarchar"
                For Each row In res.Rows
                    If row(i) IsNot Nothing Then row(i) = Functions.AsText(row(i))
                Next
            End Try
            If p = -1 OrElse (decl IsNot Nothing AndAlso {"ntext", "text", "image", "xml"}.Contains(decl.ToLowerInvariant())) Then
                If c.Kind = "nvarchar" Then c.Kind = "nvarcharmax"
                If c.Kind = "varbinary" Then c.Kind = "varbinarymax"
            ElseIf p > 0 AndAlso p <= 4000 AndAlso c.Kind = "nvarchar" OrElse p > 0 AndAlso p <= 8000 AndAlso c.Kind = "varbinary" Then
                c.Size = p
            ElseIf c.Kind = "varbinary" Then
                c.Size = 8000
            End If
            c.Identity = decl IsNot Nothing AndAlso decl.Equals("INTEGER", StringComparison.OrdinalIgnoreCase)
            Dim ci = i
            If c.Kind = "nvarchar" AndAlso res.Rows.Any(Function(rw) rw(ci) IsNot Nothing AndAlso CStr(rw(ci)).Length > c.Size) Then c.Size = 4000
            If c.Kind = "nvarchar" AndAlso res.Rows.Any(Function(rw) rw(ci) IsNot Nothing AndAlso CStr(rw(ci)).Length > 4000) Then c.Kind = "nvarcharmax"
            If c.Kind = "varbinary" AndAlso res.Rows.Any(Function(rw) rw(ci) IsNot Nothing AndAlso DirectCast(rw(ci), Byte()).Length > c.Size) Then c.Size = 8000
            If c.Kind = "varbinary" AndAlso res.Rows.Any(Function(rw) rw(ci) IsNot Nothing AndAlso DirectCast(rw(ci), Byte()).Length > 8000) Then c.Kind = "varbinarymax"
            If c.Kind = "decimal" Then
                For Each row In res.Rows
                    If row(i) IsNot Nothing AndAlso Math.Abs(CDec(row(i))) >= CDec(Math.Pow(10, Math.Min(28, c.Prec - c.Scale))) Then c.Prec = 38
                Next
            End If
            cols.Add(c)
        Next
        Return cols
    End Function

    Private Shared Function ToKind(v As Object, c As Col) As Object
        If v Is Nothing Then Return Nothing
        Select Case c.Kind
            Case "int", "smallint", "tinyint", "bigint"
                Dim l As Long
                If TypeOf v Is Long Then
                    l = CLng(v)
                ElseIf TypeOf v Is Double Then
                    l = CLng(Math.Truncate(CDbl(v)))
                ElseIf CStr(v).Trim() <> "" Then
                    l = Long.Parse(CStr(v).Trim(), CultureInfo.InvariantCulture)
                End If
                If c.Kind <> "bigint" AndAlso (l > Integer.MaxValue OrElse l < Integer.MinValue) Then c.Kind = "bigint"
                If c.Kind = "smallint" AndAlso (l > Short.MaxValue OrElse l < Short.MinValue) Then c.Kind = "int"
                If c.Kind = "tinyint" AndAlso (l > 255 OrElse l < 0) Then c.Kind = "int"
                Return l
            Case "bit" : Return Functions.ToBit(v)
            Case "decimal", "money"
                Dim d = If(TypeOf v Is String, Decimal.Parse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture), Convert.ToDecimal(v))
                Return Math.Round(d, If(c.Kind = "money", 4, c.Scale))
            Case "float", "real"
                Return If(TypeOf v Is String, Double.Parse(CStr(v), CultureInfo.InvariantCulture), Convert.ToDouble(v))
            Case "datetime", "date", "datetime2"
                Dim d = Functions.ToDate(v)
                If d Is Nothing Then Throw New FormatException()
                Return d.Value
            Case "time"
                Return TimeSpan.Parse(CStr(v), CultureInfo.InvariantCulture)
            Case "guid"
                Return If(TypeOf v Is Byte(), New Guid(DirectCast(v, Byte())), Guid.Parse(CStr(v)))
            Case "varbinary"
                Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(Functions.AsText(v)))
            Case Else
                Return If(TypeOf v Is Byte(), Encoding.Unicode.GetString(DirectCast(v, Byte())), Functions.AsText(v))
        End Select
    End Function

    Private Shared Sub WriteTypeInfo(t As TokenWriter, c As Col)
        Select Case c.Kind
            Case "int" : t.Write(CByte(&H26)) : t.Write(CByte(4))
            Case "bigint" : t.Write(CByte(&H26)) : t.Write(CByte(8))
            Case "smallint" : t.Write(CByte(&H26)) : t.Write(CByte(2))
            Case "tinyint" : t.Write(CByte(&H26)) : t.Write(CByte(1))
            Case "bit" : t.Write(CByte(&H68)) : t.Write(CByte(1))
            Case "decimal" : t.Write(CByte(&H6A)) : t.Write(CByte(17)) : t.Write(CByte(c.Prec)) : t.Write(CByte(c.Scale))
            Case "money" : t.Write(CByte(&H6E)) : t.Write(CByte(8))
            Case "float" : t.Write(CByte(&H6D)) : t.Write(CByte(8))
            Case "real" : t.Write(CByte(&H6D)) : t.Write(CByte(4))
            Case "datetime" : t.Write(CByte(&H6F)) : t.Write(CByte(8))
            Case "date" : t.Write(CByte(&H28))
            Case "datetime2" : t.Write(CByte(&H2A)) : t.Write(CByte(7))
            Case "time" : t.Write(CByte(&H29)) : t.Write(CByte(7))
            Case "guid" : t.Write(CByte(&H24)) : t.Write(CByte(16))
            Case "varbinary" : t.Write(CByte(&HA5)) : t.Write(CUShort(c.Size))
            Case "varbinarymax" : t.Write(CByte(&HA5)) : t.Write(CUShort(&HFFFF))
            Case "nvarcharmax" : t.Write(CByte(&HE7)) : t.Write(CUShort(&HFFFF)) : t.Write(Collation)
            Case Else : t.Write(CByte(&HE7)) : t.Write(CUShort(c.Size * 2)) : t.Write(Collation)
        End Select
    End Sub

    Private Function WriteRows(t As TokenWriter, o As Outcome) As Integer
        Dim res = o.Result
        Dim cols = Describe(res, o.TypeHints)
        t.Write(CByte(&H81)) : t.Write(CUShort(cols.Count))
        For Each c In cols
            t.Write(0) : t.Write(CUShort(If(c.Identity, &H11, &H9)))
            WriteTypeInfo(t, c)
            t.BVarChar(c.Name)
        Next
        For Each row In res.Rows
            t.Write(CByte(&HD1))
            For i = 0 To cols.Count - 1
                WriteValue(t, cols(i), row(i))
            Next
        Next
        Return res.Rows.Count
    End Function

    Private Shared Sub WriteValue(t As TokenWriter, c As Col, v As Object)
        Dim isPlp = c.Kind = "nvarcharmax" OrElse c.Kind = "varbinarymax"
        If v Is Nothing Then
            If isPlp Then
                t.Write(&HFFFFFFFFFFFFFFFFUL)
            ElseIf c.Kind = "nvarchar" OrElse c.Kind = "varbinary" Then
                t.Write(CUShort(&HFFFF))
            Else
                t.Write(CByte(0))
            End If
            Return
        End If
        Select Case c.Kind
            Case "int" : t.Write(CByte(4)) : t.Write(CInt(v))
            Case "bigint" : t.Write(CByte(8)) : t.Write(CLng(v))
            Case "smallint" : t.Write(CByte(2)) : t.Write(CShort(v))
            Case "tinyint" : t.Write(CByte(1)) : t.Write(CByte(v))
            Case "bit" : t.Write(CByte(1)) : t.Write(CByte(If(CBool(v), 1, 0)))
            Case "decimal"
                Dim d = CDec(v)
                Dim mag = BigInteger.Abs(New BigInteger(Math.Round(d * CDec(Math.Pow(10, c.Scale)))))
                Dim b = mag.ToByteArray()
                Dim buf(15) As Byte
                Array.Copy(b, buf, Math.Min(16, b.Length))
                t.Write(CByte(17)) : t.Write(CByte(If(d < 0, 0, 1))) : t.Write(buf)
            Case "money"
                Dim l = CLng(Math.Round(CDec(v) * 10000D))
                t.Write(CByte(8)) : t.Write(CInt(l >> 32)) : t.Write(CUInt(l And &HFFFFFFFFL))
            Case "float" : t.Write(CByte(8)) : t.Write(CDbl(v))
            Case "real" : t.Write(CByte(4)) : t.Write(CSng(v))
            Case "datetime"
                Dim d = CDate(v)
                Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                t.Write(CByte(8)) : t.Write(days) : t.Write(CUInt(ticks))
            Case "date"
                Dim days = CInt((CDate(v).Date - New DateTime(1, 1, 1)).TotalDays)
                t.Write(CByte(3)) : t.Write(CByte(days And 255)) : t.Write(CByte((days >> 8) And 255)) : t.Write(CByte((days >> 16) And 255))
            Case "datetime2"
                Dim d = CDate(v)
                Dim days = CInt((d.Date - New DateTime(1, 1, 1)).TotalDays)
                Dim tb = BitConverter.GetBytes(d.TimeOfDay.Ticks)
                t.Write(CByte(8)) : t.Write(tb, 0, 5)
                t.Write(CByte(days And 255)) : t.Write(CByte((days >> 8) And 255)) : t.Write(CByte((days >> 16) And 255))
            Case "time"
                Dim tb = BitConverter.GetBytes(DirectCast(v, TimeSpan).Ticks)
                t.Write(CByte(5)) : t.Write(tb, 0, 5)
            Case "guid" : t.Write(CByte(16)) : t.Write(DirectCast(v, Guid).ToByteArray())
            Case Else
                Dim b = If(TypeOf v Is Byte(), DirectCast(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                If isPlp Then
                    t.Write(CULng(b.Length))
                    If b.Length > 0 Then t.Write(b.Length) : t.Write(b)
                    t.Write(0)
                Else
                    t.Write(CUShort(b.Length)) : t.Write(b)
                End If
        End Select
    End Sub
End Class
