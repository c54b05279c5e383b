' Stands in for SQL Server: turns the T-SQL of one statement into SQLite SQL (names, literals, built-in
' functions, TOP/OFFSET, + between strings, catalog views). What it does not know stays as it is, so
' SQLite reports it and the error reaches the caller naming the construct.
Friend Class Tok
    Public Kind As Char   ' w word, q quoted name, s string, n number, v @var, g @@var, o operator
    Public Text As String
    Public Sub New(k As Char, t As String)
        Kind = k : Text = t
    End Sub
    Public Function Is_(ParamArray words As String()) As Boolean
        If Kind <> "w"c AndAlso Kind <> "o"c Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = "w"c OrElse Kind = "q"c
        End Get
    End Property
    Public ReadOnly Property U As String
        Get
            Return Text.ToUpperInvariant()
        End Get
    End Property
    Public Overrides Function ToString() As String
        Select Case Kind
            Case "s"c : Return "'" & Text.Replace("'", "''") & "'"
            Case "q"c : Return """" & Text.Replace("""", """""") & """"
            Case Else : Return Text
        End Select
    End Function
End Class

Friend Class TranslateCtx
    Public CurrentDb As String
    Public IsText As Func(Of String, Boolean) = Function(n) False
    Public IsDb As Func(Of String, Boolean) = Function(n) False
    Public RowCount As Integer, TranCount As Integer, Spid As Integer, FetchStatus As Integer = -1
    Public User As String = "dbo"
    Public OtherDbs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
End Class

Friend Module Translate
    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim depth = 0
                Do
                    If i + 1 < n AndAlso sql(i) = "/"c AndAlso sql(i + 1) = "*"c Then depth += 1 : i += 2 : Continue Do
                    If i + 1 < n AndAlso sql(i) = "*"c AndAlso sql(i + 1) = "/"c Then depth -= 1 : i += 2 : If depth = 0 Then Exit Do Else Continue Do
                    i += 1
                Loop While i < n
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                i += 1
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                i += 1
                r.Add(New Tok("s"c, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                Dim sb As New StringBuilder
                i += 1
                While i < n
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then sb.Append(close) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                i += 1
                r.Add(New Tok("q"c, sb.ToString()))
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(sql(j)) : j += 1 : End While
                Dim hex = sql.Substring(i + 2, j - i - 2)
                r.Add(New Tok("n"c, "x'" & If(hex.Length Mod 2 = 1, "0", "") & hex & "'"))
                i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(sql(j)) : j += 1 : End While
                End If
                r.Add(New Tok("n"c, sql.Substring(i, j - i)))
                i = j
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim j = i
                While j < n AndAlso sql(j) = "@"c : j += 1 : End While
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c) : j += 1 : End While
                Dim t = sql.Substring(i, j - i)
                r.Add(New Tok(If(t.StartsWith("@@"), "g"c, If(t.StartsWith("@"), "v"c, "w"c)), t))
                i = j
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If {"<=", ">=", "<>", "!=", "!<", "!>", "||", "::"}.Contains(two) Then
                    r.Add(New Tok("o"c, two)) : i += 2
                Else
                    r.Add(New Tok("o"c, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    Public Function Emit(t As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        Dim prev As Tok = Nothing
        For Each x In t
            If prev IsNot Nothing AndAlso Not x.Is_(".") AndAlso Not prev.Is_(".") Then sb.Append(" "c)
            sb.Append(x.ToString())
            prev = x
        Next
        Return sb.ToString()
    End Function

    Public Function MatchParen(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).Is_("(") Then d += 1
            If t(j).Is_(")") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Throw New Exception("Incorrect syntax: missing ')'.")
    End Function

    ''' <summary>Top-level comma-separated pieces between from and to (exclusive), as index ranges.</summary>
    Public Function SplitTop(t As List(Of Tok), from As Integer, [to] As Integer, Optional sep As String = ",") As List(Of (Integer, Integer))
        Dim r As New List(Of (Integer, Integer))
        Dim d = 0, start = from
        For j = from To [to] - 1
            If t(j).Is_("(") Then d += 1
            If t(j).Is_(")") Then d -= 1
            If d = 0 AndAlso t(j).Is_(sep) Then r.Add((start, j)) : start = j + 1
        Next
        r.Add((start, [to]))
        Return r
    End Function

    Private ReadOnly DateLit As New Text.RegularExpressions.Regex("^(\d{4}-\d\d-\d\d([ T]\d\d:\d\d(:\d\d(\.\d+)?)?)?|\d\d?/\d\d?/\d{4}( \d\d?[:.]\d\d([:.]\d\d)?)?)$")
    Private ReadOnly Hints As String() = {"NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "TABLOCK", "TABLOCKX", "READPAST", "PAGLOCK", "XLOCK", "NOWAIT", "INDEX", "READCOMMITTED", "SERIALIZABLE", "REPEATABLEREAD"}
    Private ReadOnly CatalogNames As String() = {"databases", "master_files", "database_files", "columns", "indexes", "tables", "objects", "views", "sysprocesses", "sysdatabases", "types"}
    Private ReadOnly StringFuncs As String() = {"LTRIM", "RTRIM", "TRIM", "LEFT", "RIGHT", "SUBSTRING", "REPLACE", "UPPER", "LOWER", "REPLICATE", "SPACE", "STR", "FORMAT", "CHAR", "NCHAR", "CONCAT", "DB_NAME", "NEWID"}
    Private ReadOnly Renames As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"ISNULL", "ifnull"}, {"LEN", "tsql_len"}, {"DATALENGTH", "tsql_datalength"}, {"CHARINDEX", "tsql_charindex"}, {"SUBSTRING", "substr"},
        {"LEFT", "tsql_left"}, {"RIGHT", "tsql_right"}, {"NEWID", "tsql_newid"}, {"ISNUMERIC", "tsql_isnumeric"}, {"FLOOR", "tsql_floor"},
        {"CEILING", "tsql_ceiling"}, {"POWER", "tsql_power"}, {"SQRT", "tsql_sqrt"}, {"REPLICATE", "tsql_replicate"}, {"SPACE", "tsql_space"},
        {"STR", "tsql_str"}, {"FORMAT", "tsql_format"}, {"GETDATE", "tsql_getdate"}, {"SYSDATETIME", "tsql_getdate"}, {"GETUTCDATE", "tsql_getutcdate"},
        {"DB_ID", "tsql_db_id"}, {"TYPE_NAME", "tsql_type_name"}, {"CONCAT", "tsql_concat"}, {"REVERSE", "tsql_reverse"}, {"ISDATE", "tsql_isdate"}, {"EOMONTH", "tsql_eomonth"}, {"COUNT_BIG", "count"}, {"ASCII", "unicode"}, {"UNICODE", "unicode"}, {"NCHAR", "char"}, {"SCOPE_IDENTITY", "last_insert_rowid"},
        {"DATEADD", "tsql_dateadd"}, {"DATEDIFF", "tsql_datediff"}, {"DATEPART", "tsql_datepart"}}

    Private Function W(s As String) As Tok
        Return New Tok("w"c, s)
    End Function
    Private Function O(s As String) As Tok
        Return New Tok("o"c, s)
    End Function

    ''' <summary>Removes database and schema prefixes and maps catalog views to the stand-in's own.</summary>
    Public Sub Names(t As List(Of Tok), ctx As TranslateCtx)
        Dim i = 0
        While i < t.Count
            Dim x = t(i)
            Dim prevDot = i > 0 AndAlso t(i - 1).Is_(".")
            If x.IsName AndAlso Not prevDot AndAlso i + 2 < t.Count AndAlso t(i + 1).Is_(".") Then
                If x.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso t(i + 2).IsName Then
                    t.RemoveRange(i, 2) : Continue While
                End If
                ' db..name / db.schema.name
                If t(i + 2).Is_(".") OrElse (i + 3 < t.Count AndAlso t(i + 3).Is_(".") AndAlso t(i + 2).IsName) Then
                    Dim db = x.Text
                    t.RemoveRange(i, If(t(i + 2).Is_("."), 3, 2))
                    If t(i).IsName AndAlso t(i).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then t.RemoveRange(i, 2)
                    If db.Equals("msdb", StringComparison.OrdinalIgnoreCase) AndAlso t(i).IsName Then
                        ' backup history: the stand-in's own record of its BACKUP DATABASE runs
                        t(i) = W("sys_" & t(i).Text.ToLowerInvariant())
                        Continue While
                    End If
                    If Not db.Equals(ctx.CurrentDb, StringComparison.OrdinalIgnoreCase) AndAlso Not db.Equals("master", StringComparison.OrdinalIgnoreCase) _
                        AndAlso Not db.Equals("tempdb", StringComparison.OrdinalIgnoreCase) AndAlso Not (t(i).IsName AndAlso t(i).Text.Equals("sys", StringComparison.OrdinalIgnoreCase)) Then
                        ctx.OtherDbs.Add(db)
                        t.Insert(i, New Tok("q"c, db)) : t.Insert(i + 1, O("."))
                        i += 2
                    End If
                    Continue While
                End If
                If x.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso t(i + 2).IsName Then
                    t.RemoveRange(i, 2) : Continue While
                End If
                If (x.Text.Equals("sys", StringComparison.OrdinalIgnoreCase) OrElse x.Text.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)) AndAlso t(i + 2).IsName Then
                    Dim nm = If(x.Text.Length = 3, "sys_", "information_schema_") & t(i + 2).Text.ToLowerInvariant()
                    t.RemoveRange(i, 3) : t.Insert(i, W(nm)) : i += 1 : Continue While
                End If
            End If
            If x.IsName AndAlso Not prevDot AndAlso (x.Text.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase) OrElse x.Text.Equals("sysprocesses", StringComparison.OrdinalIgnoreCase)) Then
                t(i) = W("sys_" & x.Text.ToLowerInvariant())
            End If
            ' table hints
            If (x.Is_("WITH") AndAlso i + 2 < t.Count AndAlso t(i + 1).Is_("(") AndAlso Hints.Contains(t(i + 2).U)) Then
                t.RemoveRange(i, MatchParen(t, i + 1) - i + 1) : Continue While
            End If
            If x.Is_("(") AndAlso i + 2 < t.Count AndAlso t(i + 2).Is_(")") AndAlso t(i + 1).Kind = "w"c AndAlso Hints.Contains(t(i + 1).U) AndAlso i > 0 AndAlso t(i - 1).IsName AndAlso Not Renames.ContainsKey(t(i - 1).Text) Then
                t.RemoveRange(i, 3) : Continue While
            End If
            i += 1
        End While
    End Sub

    Private Function Stringy(t As List(Of Tok), a As Integer, b As Integer, ctx As TranslateCtx) As Boolean
        If a > b Then Return False
        Dim x = t(a)
        If a = b Then
            If x.Kind = "s"c Then Return True
            If x.IsName OrElse x.Kind = "v"c Then Return ctx.IsText(x.Text)
            Return False
        End If
        If b = a + 2 AndAlso t(a + 1).Is_(".") AndAlso t(b).IsName Then Return ctx.IsText(t(b).Text)
        If x.Kind = "w"c AndAlso t(a + 1).Is_("(") Then
            If StringFuncs.Contains(x.U) Then Return True
            If x.Is_("CONVERT") AndAlso a + 2 <= b AndAlso t(a + 2).Kind = "w"c AndAlso t(a + 2).U.Contains("CHAR") Then Return True
            If x.Is_("CAST") AndAlso t(b - 1).IsName AndAlso t(b - 1).U.Contains("CHAR") Then Return True
            If t(b - 1).Is_(")") AndAlso b - 3 > a AndAlso t(b - 3).Is_("(") AndAlso t(b - 4).Is_("AS") AndAlso t(b - 5 + 0).IsName AndAlso t(b - 5).U.Contains("CHAR") Then Return True
            If x.Is_("ISNULL", "COALESCE", "MAX", "MIN") Then
                For Each r In SplitTop(t, a + 2, b)
                    If Stringy(t, r.Item1, r.Item2 - 1, ctx) Then Return True
                Next
            End If
            Return False
        End If
        If x.Is_("CASE") Then
            For k = a + 1 To b - 1
                If t(k).Is_("THEN", "ELSE") AndAlso t(k + 1).Kind = "s"c Then Return True
            Next
            Return False
        End If
        If x.Is_("(") AndAlso MatchParen(t, a) = b Then
            For Each r In SplitTop(t, a + 1, b, "+")
                If Stringy(t, r.Item1, r.Item2 - 1, ctx) Then Return True
            Next
        End If
        Return False
    End Function

    ''' <summary>End index (inclusive) of the operand that starts at i.</summary>
    Private Function OperandEnd(t As List(Of Tok), i As Integer) As Integer
        If i >= t.Count Then Return -1
        If t(i).Is_("-") OrElse t(i).Is_("~") Then Return OperandEnd(t, i + 1)
        If t(i).Is_("(") Then Return MatchParen(t, i)
        If t(i).Is_("CASE") Then
            Dim d = 0
            For j = i To t.Count - 1
                If t(j).Is_("CASE") Then d += 1
                If t(j).Is_("END") Then d -= 1 : If d = 0 Then Return j
            Next
        End If
        If t(i).IsName AndAlso i + 1 < t.Count AndAlso t(i + 1).Is_("(") Then Return MatchParen(t, i + 1)
        Dim e = i
        While e + 2 < t.Count AndAlso t(e + 1).Is_(".") AndAlso t(e + 2).IsName : e += 2 : End While
        Return e
    End Function

    ''' <summary>Start index of the operand that ends at i.</summary>
    Private Function OperandStart(t As List(Of Tok), i As Integer) As Integer
        If t(i).Is_(")") Then
            Dim d = 0
            For j = i To 0 Step -1
                If t(j).Is_(")") Then d += 1
                If t(j).Is_("(") Then
                    d -= 1
                    If d = 0 Then Return If(j > 0 AndAlso t(j - 1).IsName AndAlso Not t(j - 1).Is_("IN", "AND", "OR", "NOT", "WHERE", "ON", "EXISTS", "SELECT", "WHEN", "THEN", "ELSE", "VALUES", "AS", "BY", "SET"), j - 1, j)
                End If
            Next
        End If
        If t(i).Is_("END") Then
            Dim d = 0
            For j = i To 0 Step -1
                If t(j).Is_("END") Then d += 1
                If t(j).Is_("CASE") Then d -= 1 : If d = 0 Then Return j
            Next
        End If
        Dim s = i
        While s - 2 >= 0 AndAlso t(s - 1).Is_(".") AndAlso t(s - 2).IsName : s -= 2 : End While
        Return s
    End Function

    ''' <summary>'a' + b becomes 'a' || b where an operand of the + chain is text.</summary>
    Public Sub Concat(t As List(Of Tok), ctx As TranslateCtx)
        Dim i = 1
        While i < t.Count - 1
            If t(i).Is_("+") AndAlso (t(i - 1).Kind <> "o"c OrElse t(i - 1).Is_(")")) AndAlso Not t(i - 1).Is_("AND", "OR", "NOT", "WHERE", "SELECT", "THEN", "ELSE", "WHEN", "SET", "RETURN") Then
                Dim ops As New List(Of (Integer, Integer))
                Dim plus As New List(Of Integer)
                ops.Add((OperandStart(t, i - 1), i - 1))
                Dim j = i
                While j < t.Count AndAlso t(j).Is_("+")
                    plus.Add(j)
                    Dim e = OperandEnd(t, j + 1)
                    If e < 0 Then Exit While
                    ops.Add((j + 1, e))
                    j = e + 1
                End While
                If ops.Any(Function(r) Stringy(t, r.Item1, r.Item2, ctx)) Then
                    For Each p In plus : t(p) = O("||") : Next
                End If
                i = j
            Else
                i += 1
            End If
        End While
    End Sub

    ''' <summary>The whole T-SQL to SQLite rewrite of one statement's tokens.</summary>
    Public Function Run(t As List(Of Tok), ctx As TranslateCtx) As List(Of Tok)
        ' INSERT [INTO], DELETE [FROM]
        If t.Count > 1 AndAlso t(0).Is_("INSERT") AndAlso Not t(1).Is_("INTO") Then t.Insert(1, W("INTO"))
        If t.Count > 1 AndAlso t(0).Is_("DELETE") AndAlso Not t(1).Is_("FROM") AndAlso Not t.Skip(2).Any(Function(k) k.Is_("FROM")) Then t.Insert(1, W("FROM"))
        Names(t, ctx)
        Concat(t, ctx)
        Dim i = 0
        While i < t.Count
            Dim x = t(i)
            Dim nextParen = i + 1 < t.Count AndAlso t(i + 1).Is_("(")
            Select Case x.Kind
                Case "s"c
                    If x.Text.Equals("True", StringComparison.OrdinalIgnoreCase) Then
                        t(i) = New Tok("n"c, "1")
                    ElseIf x.Text.Equals("False", StringComparison.OrdinalIgnoreCase) Then
                        t(i) = New Tok("n"c, "0")
                    ElseIf DateLit.IsMatch(x.Text) Then
                        Dim d = ParseDate(x.Text)
                        If d IsNot Nothing Then t(i) = New Tok("s"c, FormatDate(d.Value))
                    End If
                Case "g"c
                    Select Case x.U
                        Case "@@IDENTITY" : t(i) = W("last_insert_rowid") : t.Insert(i + 1, O("(")) : t.Insert(i + 2, O(")"))
                        Case "@@ROWCOUNT" : t(i) = New Tok("n"c, ctx.RowCount.ToString())
                        Case "@@TRANCOUNT" : t(i) = New Tok("n"c, ctx.TranCount.ToString())
                        Case "@@SPID" : t(i) = New Tok("n"c, ctx.Spid.ToString())
                        Case "@@ERROR" : t(i) = New Tok("n"c, "0")
                        Case "@@FETCH_STATUS" : t(i) = New Tok("n"c, ctx.FetchStatus.ToString())
                        Case "@@VERSION" : t(i) = New Tok("s"c, "Microsoft SQL Server 2012 (stand-in on SQLite)")
                        Case "@@SERVERNAME", "@@SERVICENAME" : t(i) = New Tok("s"c, "STANDIN")
                    End Select
                Case "w"c
                    If x.Is_("CURRENT_TIMESTAMP") Then
                        t(i) = W("tsql_getdate") : t.Insert(i + 1, O("(")) : t.Insert(i + 2, O(")"))
                    ElseIf x.Is_("COLLATE") AndAlso i + 1 < t.Count Then
                        t(i + 1) = W(If(t(i + 1).U.Contains("_CS"), "BINARY", "NOCASE"))
                    ElseIf nextParen AndAlso x.Is_("DB_NAME") AndAlso i + 2 < t.Count AndAlso t(i + 2).Is_(")") Then
                        t.RemoveRange(i, 3) : t.Insert(i, New Tok("s"c, ctx.CurrentDb))
                    ElseIf nextParen AndAlso x.Is_("SUSER_SNAME", "USER_NAME", "SUSER_NAME", "SYSTEM_USER") Then
                        t.RemoveRange(i, MatchParen(t, i + 1) - i + 1) : t.Insert(i, New Tok("s"c, ctx.User))
                    ElseIf nextParen AndAlso x.Is_("OBJECT_ID") Then
                        Dim c = MatchParen(t, i + 1)
                        Dim q = Tokenize("(SELECT rowid FROM sqlite_master WHERE type IN ('table','view') AND name = tsql_objname(")
                        q.AddRange(t.GetRange(i + 2, SplitTop(t, i + 2, c)(0).Item2 - i - 2))
                        q.AddRange(Tokenize(") COLLATE NOCASE)"))
                        t.RemoveRange(i, c - i + 1)
                        t.InsertRange(i, q)
                    ElseIf nextParen AndAlso x.Is_("COLUMNPROPERTY") Then
                        ' COLUMNPROPERTY(id, column, property), read from sys.columns; NULL for a property it does not give
                        Dim c = MatchParen(t, i + 1)
                        Dim args = SplitTop(t, i + 2, c)
                        Dim prop = t(args(2).Item1).Text.ToLowerInvariant()
                        Dim col = If(prop = "isidentity", "is_identity", If(prop = "allowsnull", "is_nullable", If(prop = "columnid", "column_id", "NULL")))
                        Dim q = Tokenize("(SELECT " & col & " FROM sys_columns WHERE object_id = (")
                        q.AddRange(t.GetRange(args(0).Item1, args(0).Item2 - args(0).Item1))
                        q.AddRange(Tokenize(") AND name = ("))
                        q.AddRange(t.GetRange(args(1).Item1, args(1).Item2 - args(1).Item1))
                        q.AddRange(Tokenize("))"))
                        t.RemoveRange(i, c - i + 1)
                        t.InsertRange(i, q)
                    ElseIf nextParen AndAlso x.Is_("DATEADD", "DATEDIFF", "DATEPART", "DATENAME") AndAlso t(i + 2).IsName Then
                        t(i + 2) = New Tok("s"c, t(i + 2).Text.ToLowerInvariant())
                        t(i) = W(If(x.Is_("DATENAME"), "tsql_datepart", Renames(x.Text)))
                    ElseIf nextParen AndAlso x.Is_("YEAR", "MONTH", "DAY") Then
                        t.Insert(i + 2, New Tok("s"c, x.Text.ToLowerInvariant())) : t.Insert(i + 3, O(","))
                        t(i) = W("tsql_datepart")
                    ElseIf nextParen AndAlso x.Is_("CONVERT", "TRY_CONVERT") Then
                        Dim c = MatchParen(t, i + 1)
                        Dim args = SplitTop(t, i + 2, c)
                        Dim typ = String.Concat(t.GetRange(args(0).Item1, args(0).Item2 - args(0).Item1).Select(Function(k) k.Text)).ToLowerInvariant()
                        t.RemoveRange(i + 2, args(0).Item2 - (i + 2))
                        t.Insert(i + 2, New Tok("s"c, typ))
                        t(i) = W("tsql_convert")
                    ElseIf nextParen AndAlso x.Is_("CAST", "TRY_CAST") Then
                        Dim c = MatchParen(t, i + 1)
                        Dim d = 0, asAt = -1
                        For j = i + 2 To c - 1
                            If t(j).Is_("(") Then d += 1
                            If t(j).Is_(")") Then d -= 1
                            If d = 0 AndAlso t(j).Is_("AS") Then asAt = j
                        Next
                        If asAt > 0 Then
                            Dim typ = String.Concat(t.GetRange(asAt + 1, c - asAt - 1).Select(Function(k) k.Text)).ToLowerInvariant()
                            t.RemoveRange(asAt, c - asAt)
                            t.Insert(i + 2, New Tok("s"c, typ)) : t.Insert(i + 3, O(","))
                            t(i) = W("tsql_convert")
                        End If
                    ElseIf nextParen AndAlso Renames.ContainsKey(x.Text) AndAlso Not (i > 0 AndAlso t(i - 1).Is_(".")) Then
                        t(i) = W(Renames(x.Text))
                    ElseIf x.Is_("SELECT") AndAlso i + 1 < t.Count Then
                        Top(t, i)
                    ElseIf x.Is_("OFFSET") AndAlso i + 2 < t.Count Then
                        Offset(t, i)
                    End If
            End Select
            i += 1
        End While
        ' SQL Server turns a string compared with DATEPART's int into a number (YEAR(d) = '2026'); SQLite would not.
        For j = 0 To t.Count - 2
            If t(j).Is_("tsql_datepart") AndAlso t(j + 1).Is_("(") Then
                Dim k = MatchParen(t, j + 1) + 1
                If k < t.Count AndAlso t(k).Is_("=", "<>", "!=", "<", ">", "<=", ">=") Then
                    k += 1
                    While k < t.Count AndAlso t(k).Is_("(") : k += 1 : End While
                    Dim n As Integer
                    If k < t.Count AndAlso t(k).Kind = "s"c AndAlso Integer.TryParse(t(k).Text, n) Then t(k) = New Tok("n"c, n.ToString())
                End If
            End If
        Next
        Return t
    End Function

    Private Sub Top(t As List(Of Tok), sel As Integer)
        Dim k = sel + 1
        If t(k).Is_("DISTINCT", "ALL") Then k += 1
        If k >= t.Count OrElse Not t(k).Is_("TOP") Then Return
        Dim e As Integer
        If t(k + 1).Is_("(") Then e = MatchParen(t, k + 1) Else e = k + 1
        Dim limit = t.GetRange(k + 1, e - k)
        Dim percent = e + 1 < t.Count AndAlso t(e + 1).Is_("PERCENT")
        Dim stop_ = e + If(percent, 1, 0)
        If stop_ + 2 < t.Count AndAlso t(stop_ + 1).Is_("WITH") AndAlso t(stop_ + 2).Is_("TIES") Then stop_ += 2
        t.RemoveRange(k, stop_ - k + 1)
        If percent Then Return
        ' the end of this SELECT: the ')' that closes its level, or the end
        Dim d = 0, j = sel
        While j < t.Count
            If t(j).Is_("(") Then d += 1
            If t(j).Is_(")") Then
                If d = 0 Then Exit While
                d -= 1
            End If
            If d = 0 AndAlso t(j).Is_("UNION", "EXCEPT", "INTERSECT", ";") Then Exit While
            j += 1
        End While
        t.Insert(j, W("LIMIT"))
        t.InsertRange(j + 1, limit)
    End Sub

    Private Sub Offset(t As List(Of Tok), i As Integer)
        ' OFFSET n ROWS FETCH NEXT m ROWS ONLY  ->  LIMIT m OFFSET n
        Dim rowsAt = t.FindIndex(i, Function(x) x.Is_("ROWS", "ROW"))
        If rowsAt < 0 Then Return
        Dim n = t.GetRange(i + 1, rowsAt - i - 1)
        Dim m As New List(Of Tok) From {New Tok("n"c, "-1")}
        Dim endAt = rowsAt
        If rowsAt + 2 < t.Count AndAlso t(rowsAt + 1).Is_("FETCH") Then
            Dim rows2 = t.FindIndex(rowsAt + 3, Function(x) x.Is_("ROWS", "ROW"))
            m = t.GetRange(rowsAt + 3, rows2 - rowsAt - 3)
            endAt = rows2 + 1
        End If
        t.RemoveRange(i, endAt - i + 1)
        Dim ins As New List(Of Tok) From {W("LIMIT")}
        ins.AddRange(m) : ins.Add(W("OFFSET")) : ins.AddRange(n)
        t.InsertRange(i, ins)
    End Sub
End Module
