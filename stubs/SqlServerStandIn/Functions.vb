' Stands in for SQL Server: the T-SQL built-in functions (GETDATE, DATEADD, DATEDIFF, DATEPART, LEN,
' CHARINDEX, LEFT, RIGHT, CONVERT/CAST, NEWID, ISNUMERIC...) as SQLite functions, and the date and
' value conversions of the stand-in. Dates are stored as text: 'yyyy-MM-dd' at midnight, else
' 'yyyy-MM-ddTHH:mm:ss[.fff]', so that text order is date order.
Friend Module Functions
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly DateFormats As String() = {"yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss",
        "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm",
        "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy HH:mm", "d/M/yyyy", "d/M/yyyy H:mm:ss", "d/M/yyyy H.mm.ss", "dd.MM.yyyy", "dd-MM-yyyy",
        "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss", "dd/MM/yy", "MMM d yyyy h:mmtt", "dd MMM yyyy"}

    Public Function FormatDate(d As DateTime) As String
        If d.TimeOfDay.Ticks = 0 Then Return d.ToString("yyyy-MM-dd", Inv)
        If d.Millisecond = 0 AndAlso d.Ticks Mod 10000 = 0 Then Return d.ToString("yyyy-MM-ddTHH:mm:ss", Inv)
        Return d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv)
    End Function

    Public Function ParseDate(s As String) As DateTime?
        Dim d As DateTime
        If DateTime.TryParseExact(s.Trim(), DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        Return Nothing
    End Function

    Public Function ToDate(v As Object) As DateTime?
        If v Is Nothing Then Return Nothing
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is Byte() Then
            ' the binary form of smalldatetime (days, minutes) and datetime (days, 1/300 s), big-endian
            Dim b = DirectCast(v, Byte())
            If b.Length = 4 Then Return New DateTime(1900, 1, 1).AddDays(b(0) * 256 + b(1)).AddMinutes(b(2) * 256 + b(3))
            If b.Length = 8 Then Return New DateTime(1900, 1, 1).AddDays((CInt(b(0)) << 24) Or (CInt(b(1)) << 16) Or (CInt(b(2)) << 8) Or b(3)).AddMilliseconds(Math.Round(((CLng(b(4)) << 24) Or (CLng(b(5)) << 16) Or (CLng(b(6)) << 8) Or b(7)) * 10 / 3.0))
            Return Nothing
        End If
        If TypeOf v Is Long AndAlso CLng(v) >= 17530101 AndAlso CLng(v) <= 99991231 Then Return ParseDate(v.ToString())
        If TypeOf v Is Long OrElse TypeOf v Is Double Then
            If Math.Abs(CDbl(v)) > 2958463 Then Return Nothing
            Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        End If
        Return ParseDate(AsText(v))
    End Function

    Public Function AsText(v As Object) As String
        If v Is Nothing Then Return Nothing
        If TypeOf v Is Double Then Return CDbl(v).ToString("0.############", Inv)
        If TypeOf v Is DateTime Then Return FormatDate(CDate(v))
        If TypeOf v Is Byte() Then Return "0x" & BitConverter.ToString(DirectCast(v, Byte())).Replace("-", "")
        Return Convert.ToString(v, Inv)
    End Function

    Public Function ToBit(v As Object) As Boolean
        If TypeOf v Is String Then
            Select Case CStr(v).Trim().ToLowerInvariant()
                Case "true", "1" : Return True
                Case "false", "0", "" : Return False
            End Select
            Throw New FormatException("Conversion failed when converting the varchar value '" & CStr(v) & "' to data type bit.")
        End If
        Return Convert.ToDouble(v) <> 0
    End Function

    Private Function ToNumber(v As Object) As Double
        If TypeOf v Is String Then Return Double.Parse(CStr(v).Trim(), NumberStyles.Float, Inv)
        Return Convert.ToDouble(v)
    End Function

    Private Function Part(p As Object) As String
        Select Case CStr(p).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "y"
            Case "quarter", "qq", "q" : Return "q"
            Case "month", "mm", "m" : Return "m"
            Case "dayofyear", "dy", "y" : Return "dy"
            Case "day", "dd", "d" : Return "d"
            Case "week", "wk", "ww" : Return "wk"
            Case "weekday", "dw", "w" : Return "dw"
            Case "hour", "hh" : Return "h"
            Case "minute", "mi", "n" : Return "mi"
            Case "second", "ss", "s" : Return "s"
            Case "millisecond", "ms" : Return "ms"
        End Select
        Throw New Exception("'" & CStr(p) & "' is not a recognized datepart option.")
    End Function

    Public Function DatePart(p As Object, v As Object) As Object
        Dim d = ToDate(v)
        If d Is Nothing Then Return Nothing
        Dim x = d.Value
        Select Case Part(p)
            Case "y" : Return x.Year
            Case "q" : Return (x.Month - 1) \ 3 + 1
            Case "m" : Return x.Month
            Case "dy" : Return x.DayOfYear
            Case "d" : Return x.Day
            Case "wk" : Return (x.DayOfYear + CInt(New DateTime(x.Year, 1, 1).DayOfWeek) - 1) \ 7 + 1
            Case "dw" : Return CInt(x.DayOfWeek) + 1
            Case "h" : Return x.Hour
            Case "mi" : Return x.Minute
            Case "s" : Return x.Second
            Case Else : Return x.Millisecond
        End Select
    End Function

    Public Function DateAdd(p As Object, n As Object, v As Object) As Object
        Dim d = ToDate(v)
        If d Is Nothing OrElse n Is Nothing Then Return Nothing
        Dim k = CInt(Math.Truncate(ToNumber(n)))
        Dim x = d.Value
        Select Case Part(p)
            Case "y" : x = x.AddYears(k)
            Case "q" : x = x.AddMonths(3 * k)
            Case "m" : x = x.AddMonths(k)
            Case "d", "dy", "dw" : x = x.AddDays(k)
            Case "wk" : x = x.AddDays(7 * k)
            Case "h" : x = x.AddHours(k)
            Case "mi" : x = x.AddMinutes(k)
            Case "s" : x = x.AddSeconds(k)
            Case Else : x = x.AddMilliseconds(k)
        End Select
        Return FormatDate(x)
    End Function

    Public Function DateDiff(p As Object, a As Object, b As Object) As Object
        Dim da = ToDate(a), db = ToDate(b)
        If da Is Nothing OrElse db Is Nothing Then Return Nothing
        Dim x = da.Value, y = db.Value
        Select Case Part(p)
            Case "y" : Return y.Year - x.Year
            Case "q" : Return (y.Year - x.Year) * 4 + (y.Month - 1) \ 3 - (x.Month - 1) \ 3
            Case "m" : Return (y.Year - x.Year) * 12 + y.Month - x.Month
            Case "d", "dy", "dw" : Return CLng((y.Date - x.Date).TotalDays)
            Case "wk" : Return CLng((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).TotalDays) \ 7
            Case "h" : Return CLng(Math.Floor((y - x).TotalHours + (x.TimeOfDay.TotalHours Mod 1) - (y.TimeOfDay.TotalHours Mod 1) + 0.0000001))
            Case "mi" : Return CLng((New DateTime(y.Year, y.Month, y.Day, y.Hour, y.Minute, 0) - New DateTime(x.Year, x.Month, x.Day, x.Hour, x.Minute, 0)).TotalMinutes)
            Case "s" : Return CLng((y.AddMilliseconds(-y.Millisecond) - x.AddMilliseconds(-x.Millisecond)).TotalSeconds)
            Case Else : Return CLng((y - x).TotalMilliseconds)
        End Select
    End Function

    ''' <summary>CONVERT(type, value, style) and CAST(value AS type).</summary>
    Public Function ConvertTo(type As Object, v As Object, style As Object) As Object
        If v Is Nothing Then Return Nothing
        Dim t = CStr(type).ToLowerInvariant().Replace(" ", "")
        Dim m = Text.RegularExpressions.Regex.Match(t, "^([a-z0-9_]+)(?:\((-?\d+|max)(?:,(\d+))?\))?$")
        Dim name = m.Groups(1).Value
        Dim st = If(style Is Nothing, -1, CInt(ToNumber(style)))
        Select Case name
            Case "int", "bigint", "smallint", "tinyint"
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    Dim l As Long
                    If Long.TryParse(s, NumberStyles.Integer, Inv, l) Then Return l
                    Throw New Exception("Conversion failed when converting the nvarchar value '" & s & "' to data type " & name & ".")
                End If
                Return CLng(Math.Truncate(ToNumber(v)))
            Case "bit" : Return If(ToBit(v), 1L, 0L)
            Case "decimal", "numeric", "money", "smallmoney"
                Dim sc = If(name.EndsWith("money"), 4, If(m.Groups(3).Success, CInt(m.Groups(3).Value), 0))
                Return Math.Round(ToNumber(v), sc, MidpointRounding.AwayFromZero)
            Case "float", "real" : Return ToNumber(v)
            Case "date", "datetime", "smalldatetime", "datetime2"
                Dim d As DateTime?
                If TypeOf v Is String AndAlso st = 103 OrElse st = 3 Then
                    d = ParseDate(CStr(v))
                ElseIf TypeOf v Is String AndAlso (st = 101 OrElse st = 1) Then
                    Dim x As DateTime
                    d = If(DateTime.TryParseExact(CStr(v), {"MM/dd/yyyy", "M/d/yyyy", "MM/dd/yy"}, Inv, DateTimeStyles.None, x), x, CType(Nothing, DateTime?))
                Else
                    d = ToDate(v)
                End If
                If d Is Nothing Then Throw New Exception("Conversion failed when converting date and/or time from character string.")
                Return FormatDate(If(name = "date", d.Value.Date, d.Value))
            Case "time"
                Dim d = ToDate(v)
                Return If(d Is Nothing, AsText(v), d.Value.ToString("HH:mm:ss", Inv))
            Case "uniqueidentifier" : Return Guid.Parse(AsText(v)).ToString()
            Case "varbinary", "binary", "image"
                Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(AsText(v)))
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname"
                Dim s As String
                Dim d = If(TypeOf v Is String AndAlso DateRx.IsMatch(CStr(v)), ParseDate(CStr(v)), Nothing)
                If d IsNot Nothing AndAlso st >= 0 Then
                    Dim f As String
                    Select Case st
                        Case 103 : f = "dd/MM/yyyy"
                        Case 3 : f = "dd/MM/yy"
                        Case 101 : f = "MM/dd/yyyy"
                        Case 104 : f = "dd.MM.yyyy"
                        Case 105 : f = "dd-MM-yyyy"
                        Case 108, 8 : f = "HH:mm:ss"
                        Case 112 : f = "yyyyMMdd"
                        Case 111 : f = "yyyy/MM/dd"
                        Case 23 : f = "yyyy-MM-dd"
                        Case 120, 20 : f = "yyyy-MM-dd HH:mm:ss"
                        Case 121, 21 : f = "yyyy-MM-dd HH:mm:ss.fff"
                        Case 126 : f = "yyyy-MM-ddTHH:mm:ss.fff"
                        Case Else : f = "dd/MM/yyyy HH:mm:ss"
                    End Select
                    s = d.Value.ToString(f, Inv)
                ElseIf d IsNot Nothing Then
                    s = d.Value.ToString("MMM d yyyy h:mmtt", Inv)
                Else
                    s = AsText(v)
                End If
                If m.Groups(2).Success AndAlso m.Groups(2).Value <> "max" AndAlso CInt(m.Groups(2).Value) > 0 AndAlso s.Length > CInt(m.Groups(2).Value) Then
                    s = s.Substring(0, CInt(m.Groups(2).Value))
                End If
                Return s
        End Select
        Throw New Exception("Type " & CStr(type) & " is not a defined system type.")
    End Function

    Public ReadOnly DateRx As New Text.RegularExpressions.Regex("^\d{4}-\d\d-\d\d(T\d\d:\d\d:\d\d(\.\d+)?)?$")

    Private Function Arg(a As Object(), i As Integer) As Object
        Return If(i < a.Length, a(i), Nothing)
    End Function

    ''' <summary>Registers the T-SQL functions on one SQLite connection.</summary>
    Private Table As List(Of Tuple(Of String, Integer, Func(Of Object(), Object)))

    Public Sub Register(db As SqliteDb, dbId As Func(Of String, Object))
        SyncLock DateFormats
            If Table Is Nothing Then
                Table = New List(Of Tuple(Of String, Integer, Func(Of Object(), Object)))
                Build(New SqliteDbTable(Table), dbId)
            End If
        End SyncLock
        For Each f In Table
            db.AddFunction(f.Item1, f.Item2, f.Item3)
        Next
    End Sub

    ''' <summary>Collects the functions once, so that every connection shares the same delegates.</summary>
    Private Class SqliteDbTable
        Private ReadOnly l As List(Of Tuple(Of String, Integer, Func(Of Object(), Object)))
        Public Sub New(list As List(Of Tuple(Of String, Integer, Func(Of Object(), Object))))
            l = list
        End Sub
        Public Sub AddFunction(name As String, n As Integer, f As Func(Of Object(), Object))
            l.Add(Tuple.Create(name, n, f))
        End Sub
    End Class

    Private Sub Build(db As SqliteDbTable, dbId As Func(Of String, Object))
        db.AddFunction("tsql_getdate", 0, Function(a) FormatDate(DateTime.Now))
        db.AddFunction("tsql_getutcdate", 0, Function(a) FormatDate(DateTime.UtcNow))
        db.AddFunction("tsql_dateadd", 3, Function(a) DateAdd(a(0), a(1), a(2)))
        db.AddFunction("tsql_datediff", 3, Function(a) DateDiff(a(0), a(1), a(2)))
        db.AddFunction("tsql_datepart", 2, Function(a) DatePart(a(0), a(1)))
        db.AddFunction("tsql_convert", 2, Function(a) ConvertTo(a(0), a(1), Nothing))
        db.AddFunction("tsql_convert", 3, Function(a) ConvertTo(a(0), a(1), a(2)))
        db.AddFunction("tsql_len", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(AsText(a(0)).TrimEnd(" "c).Length)))
        db.AddFunction("tsql_datalength", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(If(TypeOf a(0) Is Byte(), DirectCast(a(0), Byte()).Length, AsText(a(0)).Length * 2))))
        For n = 2 To 3
            db.AddFunction("tsql_charindex", n, Function(a)
                                                    If a(0) Is Nothing OrElse a(1) Is Nothing Then Return Nothing
                                                    Dim start = Math.Max(0, If(Arg(a, 2) Is Nothing, 0, CInt(ToNumber(a(2))) - 1))
                                                    Dim s = AsText(a(1))
                                                    If start > s.Length Then Return 0
                                                    Return s.IndexOf(AsText(a(0)), start, StringComparison.OrdinalIgnoreCase) + 1
                                                End Function)
        Next
        db.AddFunction("tsql_left", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, Left(AsText(a(0)), Math.Max(0, CInt(ToNumber(a(1)))))))
        db.AddFunction("tsql_right", 2, Function(a) If(a(0) Is Nothing OrElse a(1) Is Nothing, Nothing, Right(AsText(a(0)), Math.Max(0, CInt(ToNumber(a(1)))))))
        db.AddFunction("tsql_newid", 0, Function(a) Guid.NewGuid().ToString())
        db.AddFunction("tsql_isnumeric", 1, Function(a)
                                                Dim d As Double
                                                Return If(a(0) IsNot Nothing AndAlso Double.TryParse(AsText(a(0)), NumberStyles.Any, Inv, d), 1, 0)
                                            End Function)
        db.AddFunction("tsql_floor", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(Math.Floor(ToNumber(a(0))))))
        db.AddFunction("tsql_ceiling", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(Math.Ceiling(ToNumber(a(0))))))
        db.AddFunction("tsql_power", 2, Function(a) If(a(0) Is Nothing, Nothing, CObj(Math.Pow(ToNumber(a(0)), ToNumber(a(1))))))
        db.AddFunction("tsql_sqrt", 1, Function(a) If(a(0) Is Nothing, Nothing, CObj(Math.Sqrt(ToNumber(a(0))))))
        db.AddFunction("tsql_replicate", 2, Function(a) If(a(0) Is Nothing, Nothing, String.Concat(Enumerable.Repeat(AsText(a(0)), Math.Max(0, CInt(ToNumber(a(1))))))))
        db.AddFunction("tsql_space", 1, Function(a) New String(" "c, Math.Max(0, CInt(ToNumber(a(0))))))
        db.AddFunction("tsql_str", 1, Function(a) If(a(0) Is Nothing, Nothing, Math.Round(ToNumber(a(0))).ToString(Inv).PadLeft(10)))
        db.AddFunction("tsql_format", 2, Function(a)
                                             If a(0) Is Nothing Then Return Nothing
                                             Dim d = If(TypeOf a(0) Is String, ToDate(a(0)), Nothing)
                                             If d IsNot Nothing Then Return d.Value.ToString(AsText(a(1)), CultureInfo.CurrentCulture)
                                             Return ToNumber(a(0)).ToString(AsText(a(1)), CultureInfo.CurrentCulture)
                                         End Function)
        db.AddFunction("tsql_type_name", 1, Function(a) a(0))
        db.AddFunction("tsql_reverse", 1, Function(a) If(a(0) Is Nothing, Nothing, New String(AsText(a(0)).Reverse().ToArray())))
        db.AddFunction("tsql_concat", -1, Function(a) String.Concat(a.Select(Function(x) If(AsText(x), ""))))
        db.AddFunction("tsql_isdate", 1, Function(a) If(a(0) IsNot Nothing AndAlso ToDate(a(0)) IsNot Nothing, 1, 0))
        db.AddFunction("tsql_eomonth", 1, Function(a)
                                              Dim d = ToDate(a(0))
                                              If d Is Nothing Then Return Nothing
                                              Return FormatDate(New DateTime(d.Value.Year, d.Value.Month, 1).AddMonths(1).AddDays(-1))
                                          End Function)
        db.AddFunction("tsql_db_id", 1, Function(a) dbId(AsText(a(0))))
        db.AddFunction("tsql_objname", 1, Function(a) If(a(0) Is Nothing, Nothing, AsText(a(0)).Split("."c).Last().Trim("["c, "]"c)))
    End Sub
End Module
