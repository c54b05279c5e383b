' Stands in for SQL Server: one session's SQL work. Splits a T-SQL batch into statements and control
' flow (IF/ELSE, BEGIN...END, DECLARE/SET, EXEC(@sql)), does the catalog work itself (databases,
' USE, BACKUP/RESTORE as file copies, catalog views) and hands the rest, translated, to SQLite.
' Each database is one SQLite file at its physical name; master.sqlite in the data folder lists them.
Friend Class Node
    Public Kind As String   ' "stmt", "if", "block", "try"
    Public Toks As List(Of Tok)
    Public Children As New List(Of Node)
End Class

Partial Friend Class Engine
    Private Shared ReadOnly RegistryLock As New Object
    Private Shared ReadOnly Sessions As New Dictionary(Of Integer, Engine)
    Public ReadOnly Spid As Integer
    Public CurrentDb As String
    Public LoginDb As String
    Public NoCount As Boolean
    Private db As SqliteDb
    Private vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Private varTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private textCols As HashSet(Of String)
    Private inTran As Boolean
    Private rowCount As Integer
    Private outs As List(Of Outcome)
    Private rpcPars As Dictionary(Of String, Object)
    Private Shared ReadOnly Descriptor As Byte() = {1, 0, 0, 0, 0, 0, 0, 0}

    Public Sub New(spid As Integer)
        Me.Spid = spid
        SyncLock Sessions : Sessions(spid) = Me : End SyncLock
    End Sub

    ' ---------------- registry (master) ----------------
    Private Shared Function Master() As SqliteDb
        Dim m As New SqliteDb(IO.Path.Combine(Settings.DataDir, "master.sqlite"))
        m.Exec("CREATE TABLE IF NOT EXISTS standin_databases(name TEXT COLLATE NOCASE PRIMARY KEY, database_id INTEGER, physical_name TEXT, create_date TEXT)")
        m.Exec("CREATE TABLE IF NOT EXISTS standin_backups(backup_set_id INTEGER PRIMARY KEY AUTOINCREMENT, database_name TEXT COLLATE NOCASE, position INTEGER, physical_device_name TEXT, backup_start_date TEXT, backup_finish_date TEXT, name TEXT, description TEXT)")
        Return m
    End Function

    Private Shared Function Registry(Optional name As String = Nothing) As List(Of Object())
        SyncLock RegistryLock
            Dim m = Master()
            Try
                Dim p As New Dictionary(Of String, Object) From {{"@n", name}}
                Return m.Exec("SELECT name, database_id, physical_name, create_date FROM standin_databases WHERE @n IS NULL OR name = @n ORDER BY database_id", p)(0).Rows
            Finally
                m.Close()
            End Try
        End SyncLock
    End Function

    Private Shared Sub RegistryWrite(sql As String, p As Dictionary(Of String, Object))
        SyncLock RegistryLock
            Dim m = Master()
            Try
                m.Exec(sql, p)
            Finally
                m.Close()
            End Try
        End SyncLock
    End Sub

    Public Shared Function DbId(name As String) As Object
        If name Is Nothing Then Return Nothing
        If name.Equals("master", StringComparison.OrdinalIgnoreCase) Then Return 1L
        Dim r = Registry(name)
        Return If(r.Count = 0, Nothing, r(0)(1))
    End Function

    Private Shared Function FileOf(name As String) As String
        If name.Equals("master", StringComparison.OrdinalIgnoreCase) Then Return IO.Path.Combine(Settings.DataDir, "master.sqlite")
        Dim r = Registry(name)
        If r.Count = 0 Then Throw New EngineError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Return CStr(r(0)(2))
    End Function

    ''' <summary>A Windows path (C:\x\y.mdf) is kept under the data folder (DATA/C/x/y.mdf).</summary>
    Public Shared Function LocalPath(p As String) As String
        Dim m = Text.RegularExpressions.Regex.Match(p, "^([A-Za-z]):[\\/](.*)$")
        If m.Success Then p = IO.Path.Combine(Settings.DataDir, m.Groups(1).Value.ToUpperInvariant(), m.Groups(2).Value)
        Return p.Replace("\"c, "/"c)
    End Function

    ''' <summary>The physical name as SQL Server reports it, a Windows path: DATA/C/x/y.mdf is C:\x\y.mdf, any other path takes backslashes.</summary>
    Public Shared Function WindowsPath(p As String) As String
        Dim m = Text.RegularExpressions.Regex.Match(p, "^" & Text.RegularExpressions.Regex.Escape(IO.Path.GetFullPath(Settings.DataDir).TrimEnd("/"c)) & "/([A-Za-z])/(.*)$")
        If m.Success Then p = m.Groups(1).Value & ":/" & m.Groups(2).Value
        Return p.Replace("/"c, "\"c)
    End Function

    ' ---------------- connection ----------------
    Public Sub Open(name As String, Optional isLogin As Boolean = False)
        Dim path = FileOf(name)
        If Not File.Exists(path) AndAlso Not name.Equals("master", StringComparison.OrdinalIgnoreCase) Then Throw New EngineError(911, "Database '" & name & "' does not exist.")
        Dim newDb As New SqliteDb(path)
        Functions.Register(newDb, AddressOf DbId)
        newDb.Exec("PRAGMA journal_mode=WAL") : newDb.Exec("PRAGMA synchronous=NORMAL")
        If db IsNot Nothing Then
            If inTran Then db.Exec("ROLLBACK") : inTran = False
            db.Close()
        End If
        db = newDb
        Dim r = Registry(name)
        CurrentDb = If(r.Count > 0, CStr(r(0)(0)), "master")
        If isLogin Then LoginDb = CurrentDb
        textCols = Nothing
    End Sub

    Public Sub Close()
        SyncLock Sessions : Sessions.Remove(Spid) : End SyncLock
        If db IsNot Nothing Then
            Try
                If inTran Then db.Exec("ROLLBACK")
            Catch
            End Try
            db.Close()
        End If
    End Sub

    Public Sub Interrupt()
        db.Interrupt()
    End Sub

    Public Sub Reset(keepTran As Boolean)
        If inTran AndAlso Not keepTran Then db.Exec("ROLLBACK") : inTran = False
        vars.Clear() : varTypes.Clear() : NoCount = False
        If Not CurrentDb.Equals(LoginDb, StringComparison.OrdinalIgnoreCase) Then Open(LoginDb)
    End Sub

    ' ---------------- batch ----------------
    Public Function RunBatch(sql As String, pars As Dictionary(Of String, Object), rpc As Boolean) As List(Of Outcome)
        Dim saved = outs
        outs = New List(Of Outcome)
        Dim savedVars = vars
        If pars IsNot Nothing Then
            vars = New Dictionary(Of String, Object)(pars, StringComparer.OrdinalIgnoreCase)
            rpcPars = pars
        End If
        Try
            Dim t = Tokenize(sql)
            hasCursor = t.Any(Function(k) k.Is_("CURSOR"))
            Dim i = 0
            Dim nodes As New List(Of Node)
            While i < t.Count
                Dim n = ParseStmt(t, i)
                If n IsNot Nothing Then nodes.Add(n)
            End While
            For Each n In nodes
                If Not RunNode(n) Then Exit For
            Next
        Catch ex As EngineError
            outs.Add(New Outcome With {.Kind = "error", .Number = ex.Number, .Message = ex.Message})
        Catch ex As Exception
            outs.Add(ErrorOf(ex))
        Finally
            If pars IsNot Nothing Then
                For Each k In pars.Keys.ToList()
                    pars(k) = vars(k)
                Next
                vars = savedVars
            End If
        End Try
        Dim r = outs
        outs = saved
        Return r
    End Function

    Private Shared Function ErrorOf(ex As Exception) As Outcome
        Dim m = ex.Message
        Dim num = 50000
        If TypeOf ex Is ArgumentException OrElse TypeOf ex Is IndexOutOfRangeException Then
            Return New Outcome With {.Kind = "error", .Number = 102, .Message = "Incorrect syntax: the stand-in could not read the statement to its end."}
        End If
        Dim x As Text.RegularExpressions.Match
        x = Text.RegularExpressions.Regex.Match(m, "no such table: (?:\w+\.)?(.+)$")
        If x.Success Then num = 208 : m = "Invalid object name '" & x.Groups(1).Value & "'."
        x = Text.RegularExpressions.Regex.Match(m, "no such column: (.+)$")
        If x.Success Then num = 207 : m = "Invalid column name '" & x.Groups(1).Value & "'."
        If m.StartsWith("UNIQUE constraint failed") Then num = 2627 : m = "Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key (" & m.Substring(25) & ")."
        x = Text.RegularExpressions.Regex.Match(m, "NOT NULL constraint failed: (\w+)\.(\w+)")
        If x.Success Then num = 515 : m = "Cannot insert the value NULL into column '" & x.Groups(2).Value & "', table '" & x.Groups(1).Value & "'; column does not allow nulls. INSERT fails."
        If m.Contains("syntax error") Then num = 102 : m = "Incorrect syntax (stand-in, SQLite says: " & m & ")."
        Return New Outcome With {.Kind = "error", .Number = num, .Message = m}
    End Function

    Private Shared ReadOnly Starts As String() = {"SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "IF", "BEGIN", "DECLARE", "SET", "EXEC", "EXECUTE",
        "USE", "PRINT", "BACKUP", "RESTORE", "TRUNCATE", "WHILE", "RAISERROR", "COMMIT", "ROLLBACK", "RETURN", "DBCC", "KILL", "GRANT", "MERGE"}

    Private hasCursor As Boolean

    Private Function IsStart(y As Tok) As Boolean
        Return Starts.Contains(y.U) OrElse (hasCursor AndAlso y.Is_("OPEN", "FETCH", "CLOSE", "DEALLOCATE"))
    End Function

    Private Shared Function SkipSemi(t As List(Of Tok), ByRef i As Integer) As Boolean
        While i < t.Count AndAlso t(i).Is_(";") : i += 1 : End While
        Return i < t.Count
    End Function

    Private Function ParseStmt(t As List(Of Tok), ByRef i As Integer) As Node
        While i < t.Count AndAlso t(i).Is_(";") : i += 1 : End While
        If i >= t.Count Then Return Nothing
        Dim x = t(i)
        If x.Is_("BEGIN") AndAlso Not (i + 1 < t.Count AndAlso t(i + 1).Is_("TRAN", "TRANSACTION", "DISTRIBUTED")) Then
            Dim isTry = i + 1 < t.Count AndAlso t(i + 1).Is_("TRY")
            i += If(isTry, 2, 1)
            Dim blk As New Node With {.Kind = "block"}
            While SkipSemi(t, i) AndAlso Not t(i).Is_("END")
                Dim n = ParseStmt(t, i)
                If n IsNot Nothing Then blk.Children.Add(n)
            End While
            i += 1
            If isTry Then
                i += 1 ' TRY
                Dim tr As New Node With {.Kind = "try"}
                tr.Children.Add(blk)
                If i + 1 < t.Count AndAlso t(i).Is_("BEGIN") AndAlso t(i + 1).Is_("CATCH") Then
                    i += 2
                    Dim c As New Node With {.Kind = "block"}
                    While SkipSemi(t, i) AndAlso Not t(i).Is_("END")
                        Dim n = ParseStmt(t, i)
                        If n IsNot Nothing Then c.Children.Add(n)
                    End While
                    i += 2
                    tr.Children.Add(c)
                End If
                Return tr
            End If
            Return blk
        End If
        If x.Is_("WHILE") Then
            Dim cond As New List(Of Tok)
            i += 1
            Dim d = 0
            While i < t.Count
                If t(i).Is_("(") Then d += 1
                If t(i).Is_(")") Then d -= 1
                If d = 0 AndAlso cond.Count > 0 AndAlso t(i).Kind = "w"c AndAlso IsStart(t(i)) Then Exit While
                cond.Add(t(i)) : i += 1
            End While
            Dim w As New Node With {.Kind = "while", .Toks = cond}
            w.Children.Add(ParseStmt(t, i))
            Return w
        End If
        If x.Is_("IF") Then
            Dim cond As New List(Of Tok)
            i += 1
            Dim d = 0
            While i < t.Count
                If t(i).Is_("(") Then d += 1
                If t(i).Is_(")") Then d -= 1
                If d = 0 AndAlso cond.Count > 0 AndAlso t(i).Kind = "w"c AndAlso IsStart(t(i)) Then Exit While
                cond.Add(t(i)) : i += 1
            End While
            Dim n As New Node With {.Kind = "if", .Toks = cond}
            n.Children.Add(ParseStmt(t, i))
            While i < t.Count AndAlso t(i).Is_(";") : i += 1 : End While
            If i < t.Count AndAlso t(i).Is_("ELSE") Then
                i += 1
                n.Children.Add(ParseStmt(t, i))
            End If
            Return n
        End If
        Dim s As New List(Of Tok) From {x}
        i += 1
        Dim depth = 0, caseDepth = 0
        Dim whole = x.Is_("CREATE", "ALTER") AndAlso i < t.Count AndAlso t(i).Is_("VIEW", "PROCEDURE", "PROC", "TRIGGER", "FUNCTION")
        While i < t.Count
            Dim y = t(i)
            If y.Is_("(") Then depth += 1
            If y.Is_(")") Then depth -= 1
            If y.Is_("CASE") Then caseDepth += 1
            If depth = 0 AndAlso Not whole Then
                If y.Is_(";") Then Exit While
                If y.Is_("END") Then
                    If caseDepth = 0 Then Exit While
                    caseDepth -= 1
                ElseIf y.Is_("ELSE") AndAlso caseDepth = 0 Then
                    Exit While
                ElseIf y.Kind = "w"c AndAlso IsStart(y) AndAlso Not Belongs(s, y, t(i - 1)) Then
                    Exit While
                End If
            End If
            s.Add(y) : i += 1
        End While
        Return New Node With {.Kind = "stmt", .Toks = s}
    End Function

    ''' <summary>Whether keyword y, met inside statement s, still belongs to it.</summary>
    Private Shared Function Belongs(s As List(Of Tok), y As Tok, prev As Tok) As Boolean
        Dim first = s(0)
        If first.Is_("WITH") AndAlso prev.Is_(")") AndAlso y.Is_("SELECT", "INSERT", "UPDATE", "DELETE") Then Return True
        If y.Is_("SELECT") Then
            If prev.Is_("UNION", "ALL", "EXCEPT", "INTERSECT") Then Return True
            If first.Is_("INSERT") AndAlso Not s.Any(Function(k) k.Is_("SELECT", "VALUES")) Then Return True
            If first.Is_("DECLARE") AndAlso s.Any(Function(k) k.Is_("CURSOR")) Then Return True
            Return False
        End If
        If y.Is_("SET") Then Return (first.Is_("UPDATE") OrElse first.Is_("ALTER")) AndAlso Not s.Any(Function(k) k.Is_("SET"))
        If y.Is_("DELETE", "UPDATE") Then Return prev.Is_("ON")
        If y.Is_("ROLLBACK") Then Return prev.Is_("WITH")
        If y.Is_("DROP", "ALTER") Then
            If first.Is_("ALTER") AndAlso s.Count > 1 AndAlso s(1).Is_("TABLE") Then
                Dim k = 3
                While k + 1 < s.Count AndAlso s(k).Is_(".") : k += 2 : End While
                If k < s.Count AndAlso s(k).Is_("WITH") Then k += 2
                Return s.Count = k
            End If
        End If
        If y.Is_("EXEC", "EXECUTE") Then Return first.Is_("INSERT") AndAlso Not s.Any(Function(k) k.Is_("SELECT", "VALUES"))
        Return False
    End Function

    ''' <summary>Runs one node; False stops the batch (RETURN).</summary>
    Private Function RunNode(n As Node) As Boolean
        Select Case n.Kind
            Case "block"
                For Each c In n.Children
                    If Not RunNode(c) Then Return False
                Next
                Return True
            Case "try"
                Dim before = outs.Count
                Try
                    Return RunNode(n.Children(0))
                Catch ex As Exception
                    If n.Children.Count > 1 Then Return RunNode(n.Children(1))
                    Return True
                End Try
            Case "while"
                Do
                    Dim cond As New List(Of Tok)
                    cond.AddRange(Tokenize("SELECT CASE WHEN"))
                    cond.AddRange(n.Toks)
                    cond.AddRange(Tokenize("THEN 1 ELSE 0 END"))
                    If CLng(Query(cond).Rows(0)(0)) <> 1 Then Return True
                    If n.Children(0) IsNot Nothing AndAlso Not RunNode(n.Children(0)) Then Return False
                Loop
            Case "if"
                Dim cond As New List(Of Tok)
                cond.AddRange(Tokenize("SELECT CASE WHEN"))
                cond.AddRange(n.Toks)
                cond.AddRange(Tokenize("THEN 1 ELSE 0 END"))
                Dim r = Query(cond)
                If CLng(r.Rows(0)(0)) = 1 Then
                    If n.Children(0) IsNot Nothing Then Return RunNode(n.Children(0))
                ElseIf n.Children.Count > 1 AndAlso n.Children(1) IsNot Nothing Then
                    Return RunNode(n.Children(1))
                End If
                Return True
            Case Else
                Return RunStmt(n.Toks)
        End Select
    End Function

    Private Function Ctx() As TranslateCtx
        Dim c As New TranslateCtx With {.CurrentDb = CurrentDb, .RowCount = rowCount, .FetchStatus = fetchStatus, .TranCount = If(inTran, 1, 0), .Spid = Spid, .User = Settings.User}
        c.IsText = Function(name)
                       If name.StartsWith("@") Then
                           Dim tt As String = Nothing
                           If varTypes.TryGetValue(name, tt) Then Return tt.Contains("char") OrElse tt.Contains("text")
                           Dim v As Object = Nothing
                           Return vars.TryGetValue(name, v) AndAlso TypeOf v Is String
                       End If
                       Return TextColumns().Contains(name)
                   End Function
        Return c
    End Function

    Private colTypes As Dictionary(Of String, String)

    ' Declared type of each column name in this database (the first one met).
    Private Function ColumnTypes() As Dictionary(Of String, String)
        If textCols Is Nothing OrElse colTypes Is Nothing Then
            textCols = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            colTypes = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each r In db.Exec("SELECT p.name, p.type FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view')")(0).Rows
                Dim ty = If(r(1), "").ToString().ToLowerInvariant()
                If ty.Contains("char") OrElse ty.Contains("text") AndAlso Not ty.Contains("date") AndAlso Not ty.Contains("time") Then textCols.Add(CStr(r(0)))
                If Not colTypes.ContainsKey(CStr(r(0))) Then colTypes(CStr(r(0))) = ty
            Next
        End If
        Return colTypes
    End Function

    Private Function TextColumns() As HashSet(Of String)
        ColumnTypes()
        Return textCols
    End Function

    Private Function Params() As Dictionary(Of String, Object)
        Dim p As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each kv In vars
            Dim v = kv.Value
            If TypeOf v Is DateTime Then v = FormatDate(CDate(v))
            If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
            If TypeOf v Is Guid Then v = v.ToString()
            p(kv.Key) = v
        Next
        Return p
    End Function

    ''' <summary>Translates and runs tokens; returns the last statement result.</summary>
    Private Function Query(t As List(Of Tok)) As StmtResult
        Dim c = Ctx()
        OuterApply(t)
        Pivot(t)
        For k = 0 To t.Count - 1
            If t(k).Is_("APPLY", "UNPIVOT") OrElse (t(k).Is_("FOR") AndAlso k + 1 < t.Count AndAlso t(k + 1).Is_("XML", "JSON", "BROWSE")) Then
                Throw New EngineError(50000, "The stand-in does not translate " & If(k > 0 AndAlso t(k).Is_("APPLY"), t(k - 1).U & " ", "") & t(k).U & If(t(k).Is_("FOR"), " " & t(k + 1).U, "") & ".")
            End If
        Next
        Dim tt = Translate.Run(t, c)
        RefreshCatalog(tt)
        For Each other In c.OtherDbs
            If db.Exec("SELECT 1 FROM pragma_database_list WHERE name = '" & other.Replace("'", "''") & "' COLLATE NOCASE")(0).Rows.Count = 0 Then
                db.Exec("ATTACH DATABASE '" & FileOf(other).Replace("'", "''") & "' AS """ & other & """")
            End If
        Next
        Dim res = db.Exec(Emit(tt), Params())
        If res.Count = 0 Then Return New StmtResult
        Return res(res.Count - 1)
    End Function

    Private Sub Exec(sql As String, Optional p As Dictionary(Of String, Object) = Nothing)
        db.Exec(sql, p)
    End Sub

    Private Sub Done(Optional count As Integer = -1, Optional curCmd As Integer = 0)
        outs.Add(New Outcome With {.Kind = "count", .Count = count, .CurCmd = curCmd})
    End Sub

    Private Shared Function Str(t As Tok) As String
        Return t.Text
    End Function

    Private Function RunStmt(t As List(Of Tok)) As Boolean
        Dim f = t(0).U
        Dim second = If(t.Count > 1, t(1).U, "")
        Select Case f
            Case "SELECT", "WITH", "INSERT", "UPDATE", "DELETE", "MERGE"
                If f = "SELECT" Then
                    ' SELECT [TOP n] @v = ...
                    Dim k = 1
                    If k < t.Count AndAlso t(k).Is_("TOP") Then k += If(t(k + 1).Is_("("), MatchParen(t, k + 1) - k + 1, 2)
                    If k + 1 < t.Count AndAlso t(k).Kind = "v"c AndAlso t(k + 1).Is_("=") Then Return SelectAssign(t, k)
                End If
                If f = "UPDATE" Then UpdateFrom(t)
                If f = "INSERT" OrElse f = "UPDATE" Then RoundToScale(t)
                Dim unnamed As Boolean() = Nothing
                Dim hints = If(f = "SELECT", SelectHints(t, unnamed), Nothing)
                Dim r = Query(t)
                If r.IsQuery Then
                    If unnamed IsNot Nothing AndAlso unnamed.Length = r.Names.Count Then
                        For k = 0 To unnamed.Length - 1
                            If unnamed(k) Then r.Names(k) = ""
                        Next
                    End If
                    outs.Add(New Outcome With {.Kind = "rows", .Result = r, .TypeHints = hints})
                    rowCount = r.Rows.Count
                Else
                    rowCount = r.Changes
                    Done(r.Changes, If(f = "INSERT", &HC3, If(f = "DELETE", &HC4, &HC5)))
                End If
            Case "CREATE"
                textCols = Nothing
                If second = "DATABASE" Then
                    CreateDatabase(t)
                ElseIf second = "TABLE" Then
                    CreateTable(t)
                ElseIf second = "VIEW" Then
                    Dim asAt = t.FindIndex(Function(k) k.Is_("AS"))
                    Dim body = Translate.Run(t.GetRange(asAt + 1, t.Count - asAt - 1), Ctx())
                    Dim nm = t.GetRange(2, asAt - 2) : Names(nm, Ctx())
                    Exec("CREATE VIEW " & Emit(nm) & " AS " & Emit(body))
                ElseIf t.Any(Function(k) k.Is_("INDEX")) Then
                    Dim k = t.FindIndex(Function(z) z.Is_("INDEX"))
                    Dim onAt = t.FindIndex(Function(z) z.Is_("ON"))
                    Dim close = MatchParen(t, onAt + 2)
                    Dim cols = t.GetRange(onAt + 1, close - onAt)
                    Names(cols, Ctx())
                    Exec("CREATE " & If(t.Take(k).Any(Function(z) z.Is_("UNIQUE")), "UNIQUE ", "") & "INDEX IF NOT EXISTS " & Emit(t.GetRange(k + 1, onAt - k - 1)) & " ON " & Emit(cols))
                Else
                    Throw New EngineError(50000, "The stand-in does not support CREATE " & second & ".")
                End If
                Done()
            Case "ALTER"
                textCols = Nothing
                If second = "TABLE" Then
                    AlterTable(t)
                ElseIf second = "VIEW" Then
                    Dim asAt = t.FindIndex(Function(k) k.Is_("AS"))
                    Dim nm = t.GetRange(2, asAt - 2) : Names(nm, Ctx())
                    Dim body = Translate.Run(t.GetRange(asAt + 1, t.Count - asAt - 1), Ctx())
                    Exec("DROP VIEW IF EXISTS " & Emit(nm))
                    Exec("CREATE VIEW " & Emit(nm) & " AS " & Emit(body))
                ElseIf second = "DATABASE" Then
                    ' SINGLE_USER WITH ROLLBACK IMMEDIATE ends the other sessions on that database; the other
                    ' options (recovery, MULTI_USER...) have no effect on a SQLite file
                    FileOf(t(2).Text)
                    If t.Any(Function(k) k.Is_("SINGLE_USER")) Then
                        Dim others As List(Of Engine)
                        SyncLock Sessions
                            others = Sessions.Values.Where(Function(e) e IsNot Me AndAlso String.Equals(e.CurrentDb, t(2).Text, StringComparison.OrdinalIgnoreCase)).ToList()
                        End SyncLock
                        For Each e In others
                            If e.OnKill IsNot Nothing Then e.OnKill()
                        Next
                    End If
                Else
                    Throw New EngineError(50000, "The stand-in does not support ALTER " & second & ".")
                End If
                Done()
            Case "DROP"
                textCols = Nothing
                If second = "DATABASE" Then
                    DropDatabase(t(2).Text)
                ElseIf second = "INDEX" Then
                    Dim nm = If(t.Count > 4 AndAlso t(4).Is_("ON"), t(2), t(t.Count - 1))
                    If t.Count > 4 AndAlso t(3).Is_(".") Then nm = t(4)
                    Exec("DROP INDEX " & nm.ToString())
                Else
                    Dim rest = t.GetRange(2, t.Count - 2)
                    Names(rest, Ctx())
                    Dim ifEx = rest.Count > 1 AndAlso rest(0).Is_("IF") AndAlso rest(1).Is_("EXISTS")
                    If ifEx Then rest.RemoveRange(0, 2)
                    For Each part In SplitTop(rest, 0, rest.Count)
                        Exec("DROP " & second & If(ifEx, " IF EXISTS ", " ") & Emit(rest.GetRange(part.Item1, part.Item2 - part.Item1)))
                    Next
                End If
                Done()
            Case "TRUNCATE"
                Dim rest = t.GetRange(2, t.Count - 2) : Names(rest, Ctx())
                Exec("DELETE FROM " & Emit(rest))
                Done()
            Case "USE"
                Dim old = CurrentDb
                Open(t(1).Text)
                outs.Add(New Outcome With {.Kind = "env", .EnvType = 1, .EnvNew = CurrentDb, .EnvOld = old})
                Done()
            Case "SET"
                If t(1).Kind = "v"c Then
                    Dim q As New List(Of Tok) From {New Tok("w"c, "SELECT")}
                    q.AddRange(t.GetRange(3, t.Count - 3))
                    vars(t(1).Text) = Typed(t(1).Text, Query(q).Rows(0)(0))
                ElseIf second = "NOCOUNT" Then
                    NoCount = t(2).Is_("ON")
                End If
                ' other SET options (IDENTITY_INSERT, DATEFORMAT, ANSI_*, XACT_ABORT...) change nothing here
                Done()
            Case "DECLARE", "OPEN", "FETCH", "CLOSE", "DEALLOCATE"
                If f <> "DECLARE" OrElse (t.Count > 2 AndAlso t(1).Kind <> "v"c AndAlso t(2).Is_("CURSOR")) Then
                    Cursor(t)
                    Done()
                    Return True
                End If
                For Each part In SplitTop(t, 1, t.Count)
                    Dim nm = t(part.Item1).Text
                    Dim eq = t.FindIndex(part.Item1, part.Item2 - part.Item1, Function(k) k.Is_("="))
                    Dim tyEnd = If(eq > 0, eq, part.Item2)
                    varTypes(nm) = String.Concat(t.GetRange(part.Item1 + 1, tyEnd - part.Item1 - 1).Select(Function(k) k.Text)).ToLowerInvariant().Replace("as", "")
                    vars(nm) = Nothing
                    If eq > 0 Then
                        Dim q As New List(Of Tok) From {New Tok("w"c, "SELECT")}
                        q.AddRange(t.GetRange(eq + 1, part.Item2 - eq - 1))
                        vars(nm) = Typed(nm, Query(q).Rows(0)(0))
                    End If
                Next
                Done()
            Case "EXEC", "EXECUTE"
                RunExec(t)
            Case "BEGIN", "COMMIT", "ROLLBACK"
                outs.AddRange(TranCommand(If(f = "BEGIN", "BEGIN", f), If(t.Count > 2 AndAlso f <> "BEGIN" AndAlso f = "ROLLBACK", t(2).Text, "")))
            Case "BACKUP"
                Backup(t)
                Done()
            Case "RESTORE"
                Restore(t)
                Done()
            Case "PRINT", "GRANT"
                Done()
            Case "DBCC"
                If second.StartsWith("SHRINK") Then
                    Exec("VACUUM")
                Else
                    Throw New EngineError(50000, "The stand-in does not support DBCC " & second & ".")
                End If
                Done()
            Case "RAISERROR"
                Dim q As New List(Of Tok) From {New Tok("w"c, "SELECT")}
                Dim close = MatchParen(t, 1)
                Dim args = SplitTop(t, 2, close)
                q.AddRange(t.GetRange(args(0).Item1, args(0).Item2 - args(0).Item1))
                Throw New EngineError(50000, AsText(Query(q).Rows(0)(0)))
            Case "RETURN"
                Return False
            Case "KILL"
                Dim target As Engine = Nothing
                SyncLock Sessions
                    Sessions.TryGetValue(CInt(t(1).Text), target)
                End SyncLock
                If target Is Nothing Then Throw New EngineError(6106, "Process ID " & t(1).Text & " is not an active process ID.")
                If target Is Me Then Throw New EngineError(6104, "Cannot use KILL to kill your own process.")
                If target.OnKill IsNot Nothing Then target.OnKill()
                Done()
            Case Else
                Throw New EngineError(50000, "The stand-in does not support the statement " & f & " " & second & ".")
        End Select
        Return True
    End Function

    Public OnKill As Action
    Private ReadOnly cursors As New Dictionary(Of String, List(Of Tok))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly cursorRows As New Dictionary(Of String, Queue(Of Object()))(StringComparer.OrdinalIgnoreCase)
    Private fetchStatus As Integer = -1

    ''' <summary>DECLARE c CURSOR ... FOR SELECT, OPEN, FETCH NEXT FROM c INTO @a..., CLOSE, DEALLOCATE.</summary>
    Private Sub Cursor(t As List(Of Tok))
        Select Case t(0).U
            Case "DECLARE"
                Dim forAt = t.FindIndex(Function(k) k.Is_("FOR"))
                cursors(t(1).Text) = t.GetRange(forAt + 1, t.Count - forAt - 1)
            Case "OPEN"
                cursorRows(t(1).Text) = New Queue(Of Object())(Query(New List(Of Tok)(cursors(t(1).Text))).Rows)
            Case "FETCH"
                Dim fromAt = t.FindIndex(Function(k) k.Is_("FROM"))
                Dim q = cursorRows(t(fromAt + 1).Text)
                Dim into = t.FindIndex(Function(k) k.Is_("INTO"))
                If q.Count = 0 Then
                    fetchStatus = -1
                Else
                    Dim row = q.Dequeue()
                    fetchStatus = 0
                    Dim k = 0
                    For Each part In SplitTop(t, into + 1, t.Count)
                        vars(t(part.Item1).Text) = Typed(t(part.Item1).Text, row(k)) : k += 1
                    Next
                End If
            Case "CLOSE"
                cursorRows.Remove(t(1).Text)
            Case "DEALLOCATE"
                cursors.Remove(t(1).Text)
        End Select
    End Sub

    Private Function Typed(name As String, v As Object) As Object
        Dim ty As String = Nothing
        If v Is Nothing OrElse Not varTypes.TryGetValue(name, ty) Then Return v
        If ty.Contains("char") OrElse ty.Contains("text") Then Return AsText(v)
        If ty.StartsWith("int") OrElse ty.StartsWith("bigint") OrElse ty.StartsWith("smallint") OrElse ty.StartsWith("bit") Then Return ConvertTo("bigint", v, Nothing)
        Return v
    End Function

    ''' <summary>SELECT @a = x, @b = y [FROM ...]: the last row's values go into the variables.</summary>
    Private Function SelectAssign(t As List(Of Tok), first As Integer) As Boolean
        Dim fromAt = t.FindIndex(Function(k) k.Is_("FROM"))
        Dim listEnd = If(fromAt < 0, t.Count, fromAt)
        Dim q As New List(Of Tok)(t.GetRange(0, first))
        Dim targets As New List(Of String)
        For Each part In SplitTop(t, first, listEnd)
            targets.Add(t(part.Item1).Text)
            If q.Count > first Then q.Add(New Tok("o"c, ","))
            q.AddRange(t.GetRange(part.Item1 + 2, part.Item2 - part.Item1 - 2))
        Next
        If fromAt > 0 Then q.AddRange(t.GetRange(fromAt, t.Count - fromAt))
        Dim r = Query(q)
        If r.Rows.Count > 0 Then
            For k = 0 To targets.Count - 1 : vars(targets(k)) = Typed(targets(k), r.Rows(r.Rows.Count - 1)(k)) : Next
        End If
        rowCount = r.Rows.Count
        Done(r.Rows.Count, &HC1)
        Return True
    End Function

    ''' <summary>Type hints for top-level CAST/CONVERT/COUNT items of a SELECT list.</summary>
    Private Function SelectHints(t As List(Of Tok), ByRef unnamed As Boolean(), Optional typed As Boolean = False) As String()
        Dim fromAt = -1, d = 0
        For k = 1 To t.Count - 1
            If t(k).Is_("(") Then d += 1
            If t(k).Is_(")") Then d -= 1
            If d = 0 AndAlso t(k).Is_("FROM", "WHERE", "UNION", "ORDER", "GROUP") Then fromAt = k : Exit For
        Next
        If fromAt < 0 Then fromAt = t.Count
        Dim start = 1
        If start < fromAt AndAlso t(start).Is_("DISTINCT") Then start += 1
        If start < fromAt AndAlso t(start).Is_("TOP") Then start += If(t(start + 1).Is_("("), MatchParen(t, start + 1) - start + 1, 2)
        If start < fromAt AndAlso t(start).Is_("PERCENT") Then start += 1
        Dim hints As New List(Of String)
        Dim types As New List(Of String)
        Dim noName As New List(Of Boolean)
        For Each part In SplitTop(t, start, fromAt)
            Dim a = part.Item1
            ' an expression without alias has no column name in SQL Server
            Dim e = part.Item2 - 1
            Dim isRef = e >= a AndAlso t(a).IsName AndAlso Enumerable.Range(a, e - a + 1).All(Function(z) If((z - a) Mod 2 = 0, t(z).IsName, t(z).Is_(".")))
            Dim aliased = e - a >= 1 AndAlso (t(e - 1).Is_("AS") OrElse (t(e).IsName AndAlso Not t(e).Is_("END") AndAlso Not t(e - 1).Is_(".") AndAlso (t(e - 1).Kind <> "o"c OrElse t(e - 1).Is_(")")) AndAlso Not isRef))
            If e >= a AndAlso (t(e).Is_("*") OrElse t(a).Kind = "v"c) Then unnamed = Nothing : noName = Nothing
            If noName IsNot Nothing Then noName.Add(Not isRef AndAlso Not aliased)
            Dim h As String = Nothing
            If t(a).Is_("@@IDENTITY") OrElse (t(a).Kind = "g"c AndAlso t(a).U = "@@IDENTITY") Then h = "numeric(38,0)"
            If a + 1 < part.Item2 AndAlso t(a + 1).Is_("(") Then
                Dim close = MatchParen(t, a + 1)
                If t(a).Is_("CONVERT") Then
                    Dim args = SplitTop(t, a + 2, close)
                    h = String.Concat(t.GetRange(args(0).Item1, args(0).Item2 - args(0).Item1).Select(Function(k) k.Text))
                ElseIf t(a).Is_("CAST") Then
                    Dim asAt = t.FindLastIndex(close, close - a, Function(k) k.Is_("AS"))
                    If asAt > a Then h = String.Concat(t.GetRange(asAt + 1, close - asAt - 1).Select(Function(k) k.Text))
                ElseIf t(a).Is_("COUNT", "LEN", "CHARINDEX", "DATEDIFF", "DATEPART", "YEAR", "MONTH", "DAY") Then
                    h = "int"
                ElseIf t(a).Is_("GETDATE", "DATEADD") Then
                    h = "datetime"
                ElseIf t(a).Is_("SUM", "MAX", "MIN", "AVG", "ISNULL", "COALESCE", "ABS", "ROUND") Then
                    h = ColumnHint(t, a)
                ElseIf t(a).Is_("SCOPE_IDENTITY") Then
                    h = "numeric(38,0)"
                End If
            End If
            hints.Add(h)
            Dim ct As String = Nothing
            If isRef Then ColumnTypes().TryGetValue(t(e).Text, ct)
            types.Add(If(h, If(ct, If(e = a AndAlso t(a).Kind = "s"c, "nvarchar", Nothing))))
        Next
        unnamed = If(noName Is Nothing, Nothing, noName.ToArray())
        ' UNION [ALL]: SQL Server types each column by data-type precedence over all the branches ('' against int is 0).
        d = 0
        For k = fromAt To t.Count - 2
            If t(k).Is_("(") Then d += 1
            If t(k).Is_(")") Then d -= 1
            If d = 0 AndAlso t(k).Is_("UNION") Then
                Dim u = k + If(t(k + 1).Is_("ALL"), 2, 1), rest As Boolean() = Nothing
                Dim other = SelectHints(t.GetRange(u, t.Count - u), rest, True)
                For c = 0 To Math.Min(types.Count, other.Length) - 1
                    If other(c) IsNot Nothing AndAlso (types(c) Is Nothing OrElse TdsSession.Rank(other(c)) < TdsSession.Rank(types(c))) Then types(c) = other(c)
                Next
                Return types.ToArray()
            End If
        Next
        Return If(typed, types, hints).ToArray()
    End Function

    ''' <summary>Declared type of the column that f(col ...) or f(g(col) ...) works on.</summary>
    Private Function ColumnHint(t As List(Of Tok), a As Integer) As String
        Dim close = MatchParen(t, a + 1)
        Dim c = a + 2
        If c + 1 < close AndAlso t(c).Kind = "w"c AndAlso t(c + 1).Is_("(") AndAlso t(c).Is_("SUM", "MAX", "MIN", "AVG", "ISNULL", "COALESCE", "ABS", "ROUND") Then Return ColumnHint(t, c)
        While c + 2 < close AndAlso t(c + 1).Is_(".") : c += 2 : End While
        Dim h As String = Nothing
        If t(c).IsName AndAlso (c + 1 = close OrElse t(c + 1).Is_(",")) Then ColumnTypes().TryGetValue(t(c).Text, h)
        Return h
    End Function

    ''' <summary>INSERT T (cols) VALUES (@p, ...) and UPDATE T SET col = @p: a number sent into a money or decimal column is
    ''' stored rounded to the column's scale, as SQL Server stores it (a real 190.4 is 190.399993896484 as a double).</summary>
    Private Sub RoundToScale(t As List(Of Tok))
        ' Only a parameter is rounded: a statement without one needs no look at the table's columns.
        If Not t.Exists(Function(x) x.Kind = "v"c) Then Return
        Dim k = If(t.Count > 1 AndAlso t(1).Is_("INTO"), 2, 1)
        While k + 2 < t.Count AndAlso t(k + 1).Is_(".") : k += 2 : End While
        If k >= t.Count OrElse Not t(k).IsName Then Return
        Dim scales As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        For Each r In db.Exec("SELECT name, type FROM pragma_table_info('" & t(k).Text.Replace("'", "''") & "')")(0).Rows
            Dim m = Text.RegularExpressions.Regex.Match(If(r(1), "").ToString().ToLowerInvariant(), "^\s*(money|smallmoney|decimal|numeric)\s*(?:\(\s*\d+\s*(?:,\s*(\d+))?)?")
            If m.Success Then scales(CStr(r(0))) = If(m.Groups(1).Value.EndsWith("money"), 4, If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0))
        Next
        If scales.Count = 0 Then Return
        Dim pairs As New List(Of (String, Integer))
        If t(0).Is_("INSERT") AndAlso k + 1 < t.Count AndAlso t(k + 1).Is_("(") Then
            Dim close = MatchParen(t, k + 1), v = close + 1
            Dim cols = SplitTop(t, k + 2, close).Select(Function(c) t(c.Item1).Text).ToList()
            If v < t.Count AndAlso t(v).Is_("VALUES") Then
                v += 1
                While v < t.Count AndAlso t(v).Is_("(")
                    Dim e = MatchParen(t, v), vals = SplitTop(t, v + 1, e)
                    For i = 0 To Math.Min(cols.Count, vals.Count) - 1
                        If vals(i).Item2 - vals(i).Item1 = 1 Then pairs.Add((cols(i), vals(i).Item1))
                    Next
                    v = e + 1 + If(e + 1 < t.Count AndAlso t(e + 1).Is_(","), 1, 0)
                End While
            End If
        ElseIf t(0).Is_("UPDATE") Then
            Dim setAt = t.FindIndex(Function(x) x.Is_("SET")), d = 0
            For i = setAt + 1 To t.Count - 3
                If t(i).Is_("(") Then d += 1
                If t(i).Is_(")") Then d -= 1
                If d = 0 AndAlso t(i).Is_("FROM", "WHERE", "OUTPUT") Then Exit For
                If d = 0 AndAlso t(i).IsName AndAlso t(i + 1).Is_("=") AndAlso (i + 3 = t.Count OrElse t(i + 3).Is_(",", "FROM", "WHERE", "OUTPUT", ";")) Then pairs.Add((t(i).Text, i + 2))
            Next
        End If
        For Each pr In pairs
            Dim sc As Integer, v As Object = Nothing
            If t(pr.Item2).Kind = "v"c AndAlso scales.TryGetValue(pr.Item1, sc) AndAlso vars.TryGetValue(t(pr.Item2).Text, v) Then
                If TypeOf v Is Double Then t(pr.Item2) = New Tok("n"c, Math.Round(CDbl(v), sc, MidpointRounding.AwayFromZero).ToString("R", CultureInfo.InvariantCulture))
                If TypeOf v Is Decimal Then t(pr.Item2) = New Tok("n"c, Math.Round(CDec(v), sc, MidpointRounding.AwayFromZero).ToString(CultureInfo.InvariantCulture))
            End If
        Next
    End Sub

    ''' <summary>UPDATE a SET ... FROM T a JOIN X ON c WHERE w  ->  UPDATE T AS a SET ... FROM X ... WHERE c AND w.</summary>
    Private Sub UpdateFrom(t As List(Of Tok))
        Dim d = 0, fromAt = -1
        For k = 0 To t.Count - 1
            If t(k).Is_("(") Then d += 1
            If t(k).Is_(")") Then d -= 1
            If d = 0 AndAlso t(k).Is_("FROM") Then fromAt = k : Exit For
        Next
        If fromAt < 0 Then Return
        Dim target = t(1).Text
        ' qualified names in SET lose their qualifier
        Dim setAt = t.FindIndex(Function(k) k.Is_("SET"))
        For Each part In SplitTop(t, setAt + 1, fromAt)
            If part.Item1 + 2 < t.Count AndAlso t(part.Item1 + 1).Is_(".") Then t(part.Item1) = Nothing : t(part.Item1 + 1) = Nothing
        Next
        ' first FROM source: the target table with its alias
        Dim k2 = fromAt + 1
        Dim tbl = t(k2) : k2 += 1
        While k2 + 1 < t.Count AndAlso t(k2).Is_(".") : tbl = t(k2 + 1) : k2 += 2 : End While
        Dim [alias] As Tok = Nothing
        If k2 < t.Count AndAlso t(k2).Is_("AS") Then k2 += 1
        If k2 < t.Count AndAlso t(k2).IsName AndAlso Not t(k2).Is_("INNER", "JOIN", "LEFT", "WHERE", "CROSS") Then [alias] = t(k2) : k2 += 1
        Dim isTarget = tbl.Text.Equals(target, StringComparison.OrdinalIgnoreCase) OrElse ([alias] IsNot Nothing AndAlso [alias].Text.Equals(target, StringComparison.OrdinalIgnoreCase))
        If Not isTarget Then t.RemoveAll(Function(z) z Is Nothing) : Return
        Dim rest = t.GetRange(k2, t.Count - k2)
        Dim cond As New List(Of Tok)
        If rest.Count > 0 AndAlso rest(0).Is_("INNER") Then rest.RemoveAt(0)
        If rest.Count > 0 AndAlso rest(0).Is_("JOIN") Then
            rest.RemoveAt(0)
            Dim onAt = rest.FindIndex(Function(z) z.Is_("ON"))
            Dim e = onAt + 1 : d = 0
            While e < rest.Count
                If rest(e).Is_("(") Then d += 1
                If rest(e).Is_(")") Then d -= 1
                If d = 0 AndAlso rest(e).Is_("WHERE", "JOIN", "INNER", "LEFT", "CROSS", "RIGHT") Then Exit While
                e += 1
            End While
            cond = rest.GetRange(onAt + 1, e - onAt - 1)
            rest.RemoveRange(onAt, e - onAt)
        ElseIf rest.Count > 0 AndAlso rest(0).Is_(",") Then
            rest.RemoveAt(0)
        End If
        Dim head = t.GetRange(0, fromAt).Where(Function(z) z IsNot Nothing).ToList()
        head(1) = tbl
        If [alias] IsNot Nothing Then head.Insert(2, New Tok("w"c, "AS")) : head.Insert(3, [alias])
        If rest.Count = 0 OrElse rest(0).Is_("WHERE") Then
            ' nothing joined: plain UPDATE
            Dim w = rest
            t.Clear() : t.AddRange(head)
            If cond.Count > 0 Then w = New List(Of Tok)
            t.AddRange(w)
            Return
        End If
        Dim whereAt = rest.FindIndex(Function(z) z.Is_("WHERE"))
        t.Clear() : t.AddRange(head) : t.Add(New Tok("w"c, "FROM"))
        If cond.Count > 0 Then
            If whereAt < 0 Then
                rest.Add(New Tok("w"c, "WHERE")) : rest.Add(New Tok("o"c, "(")) : rest.AddRange(cond) : rest.Add(New Tok("o"c, ")"))
            Else
                rest.Insert(whereAt + 1, New Tok("o"c, "(")) : rest.InsertRange(whereAt + 2, cond)
                rest.Insert(whereAt + 2 + cond.Count, New Tok("o"c, ")")) : rest.Insert(whereAt + 3 + cond.Count, New Tok("w"c, "AND"))
            End If
        End If
        t.AddRange(rest)
    End Sub

    ''' <summary>OUTER APPLY (subquery) a: each a.col becomes (SELECT col FROM (subquery)), a correlated scalar subquery.</summary>
    Private Sub OuterApply(t As List(Of Tok))
        Do
            Dim k = -1
            For j = 0 To t.Count - 3
                If t(j).Is_("OUTER") AndAlso t(j + 1).Is_("APPLY") AndAlso t(j + 2).Is_("(") Then k = j : Exit For
            Next
            If k < 0 Then Return
            Dim close = MatchParen(t, k + 2)
            Dim subq = t.GetRange(k + 3, close - k - 3)
            Dim a = close + 1
            If a < t.Count AndAlso t(a).Is_("AS") Then a += 1
            Dim [alias] = t(a).Text
            t.RemoveRange(k, a - k + 1)
            Dim j2 = 0
            While j2 + 2 < t.Count
                If t(j2).IsName AndAlso t(j2).Text.Equals([alias], StringComparison.OrdinalIgnoreCase) AndAlso t(j2 + 1).Is_(".") AndAlso t(j2 + 2).IsName AndAlso Not (j2 > 0 AndAlso t(j2 - 1).Is_(".")) Then
                    Dim rep As New List(Of Tok) From {New Tok("o"c, "("), New Tok("w"c, "SELECT"), New Tok("q"c, t(j2 + 2).Text), New Tok("w"c, "FROM"), New Tok("o"c, "(")}
                    rep.AddRange(subq.Select(Function(x) New Tok(x.Kind, x.Text)))
                    rep.Add(New Tok("o"c, ")")) : rep.Add(New Tok("o"c, ")"))
                    If j2 + 3 < t.Count AndAlso t(j2 + 3).Is_(",", "FROM") AndAlso j2 > 0 AndAlso t(j2 - 1).Is_(",", "SELECT") Then rep.Add(New Tok("w"c, "AS")) : rep.Add(New Tok("q"c, t(j2 + 2).Text))
                    t.RemoveRange(j2, 3) : t.InsertRange(j2, rep)
                    j2 += rep.Count
                Else
                    j2 += 1
                End If
            End While
        Loop
    End Sub

    ''' <summary>(source) s PIVOT (AGG(v) FOR p IN ([x], [y])) AS P  ->  (SELECT other columns, AGG(CASE WHEN p = 'x' THEN v END) AS [x]... GROUP BY other columns) P.</summary>
    Private Sub Pivot(t As List(Of Tok))
        Dim k = t.FindIndex(Function(x) x.Is_("PIVOT"))
        If k < 2 Then Return
        Dim srcEnd = k - 1
        Dim srcAlias = t(srcEnd)
        If t(srcEnd - 1).Is_("AS") Then srcEnd -= 1
        srcEnd -= 1
        If Not t(srcEnd).Is_(")") Then Return
        Dim d = 0, srcOpen = srcEnd
        For j = srcEnd To 0 Step -1
            If t(j).Is_(")") Then d += 1
            If t(j).Is_("(") Then d -= 1 : If d = 0 Then srcOpen = j : Exit For
        Next
        Dim src = t.GetRange(srcOpen, srcEnd - srcOpen + 1)
        Dim pOpen = k + 1, pClose = MatchParen(t, k + 1)
        Dim agg = t(pOpen + 1).Text
        Dim vClose = MatchParen(t, pOpen + 2)
        Dim v = t.GetRange(pOpen + 3, vClose - pOpen - 3)
        Dim forAt = t.FindIndex(vClose, Function(x) x.Is_("FOR"))
        Dim inAt = t.FindIndex(forAt, Function(x) x.Is_("IN"))
        Dim p = t.GetRange(forAt + 1, inAt - forAt - 1)
        Dim vals = SplitTop(t, inAt + 2, MatchParen(t, inAt + 1)).Select(Function(r) t(r.Item1).Text).ToList()
        Dim a = pClose + 1
        If a < t.Count AndAlso t(a).Is_("AS") Then a += 1
        Dim pAlias = t(a)
        ' the source's columns other than the value and the pivot column are the grouping
        Dim probe As New List(Of Tok) From {New Tok("w"c, "SELECT"), New Tok("o"c, "*"), New Tok("w"c, "FROM")}
        probe.AddRange(src.Select(Function(x) New Tok(x.Kind, x.Text))) : probe.Add(srcAlias)
        probe.AddRange(Tokenize("WHERE 0 = 1"))
        Dim names = Query(probe).Names
        Dim vName = v.Last().Text, pName = p.Last().Text
        Dim groups = names.Where(Function(n) Not n.Equals(vName, StringComparison.OrdinalIgnoreCase) AndAlso Not n.Equals(pName, StringComparison.OrdinalIgnoreCase)).ToList()
        Dim sb As New List(Of Tok) From {New Tok("o"c, "("), New Tok("w"c, "SELECT")}
        For Each g In groups : sb.Add(New Tok("q"c, g)) : sb.Add(New Tok("o"c, ",")) : Next
        For Each x In vals
            sb.Add(New Tok("w"c, agg)) : sb.AddRange(Tokenize("( CASE WHEN CAST("))
            sb.AddRange(p) : sb.AddRange(Tokenize("AS nvarchar) =")) : sb.Add(New Tok("s"c, x)) : sb.Add(New Tok("w"c, "THEN"))
            sb.AddRange(v) : sb.AddRange(Tokenize("END ) AS")) : sb.Add(New Tok("q"c, x)) : sb.Add(New Tok("o"c, ","))
        Next
        sb.RemoveAt(sb.Count - 1)
        sb.Add(New Tok("w"c, "FROM")) : sb.AddRange(src) : sb.Add(srcAlias)
        If groups.Count > 0 Then
            sb.AddRange(Tokenize("GROUP BY"))
            For Each g In groups : sb.Add(New Tok("q"c, g)) : sb.Add(New Tok("o"c, ",")) : Next
            sb.RemoveAt(sb.Count - 1)
        End If
        sb.Add(New Tok("o"c, ")")) : sb.Add(pAlias)
        t.RemoveRange(srcOpen, a - srcOpen + 1)
        t.InsertRange(srcOpen, sb)
    End Sub

    ' ---------------- transactions ----------------
    Public Function TranCommand(kind As String, name As String) As List(Of Outcome)
        Dim r As New List(Of Outcome)
        Select Case kind
            Case "BEGIN"
                If inTran Then Throw New EngineError(50000, "The stand-in supports one transaction level per session.")
                db.Exec("BEGIN IMMEDIATE") : inTran = True
                r.Add(New Outcome With {.Kind = "env", .EnvType = 8, .EnvNew = Descriptor, .EnvOld = New Byte() {}})
            Case "COMMIT"
                If Not inTran Then Throw New EngineError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                db.Exec("COMMIT") : inTran = False
                r.Add(New Outcome With {.Kind = "env", .EnvType = 9, .EnvNew = New Byte() {}, .EnvOld = Descriptor})
            Case "ROLLBACK"
                If Not inTran Then Throw New EngineError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                If name <> "" AndAlso Not name.Equals("TRAN", StringComparison.OrdinalIgnoreCase) AndAlso Not name.Equals("TRANSACTION", StringComparison.OrdinalIgnoreCase) Then
                    db.Exec("ROLLBACK TO """ & name.Replace("""", "") & """")
                Else
                    db.Exec("ROLLBACK") : inTran = False
                    r.Add(New Outcome With {.Kind = "env", .EnvType = 10, .EnvNew = New Byte() {}, .EnvOld = Descriptor})
                End If
            Case "SAVE"
                db.Exec("SAVEPOINT """ & name.Replace("""", "") & """")
        End Select
        r.Add(New Outcome With {.Kind = "count", .Count = -1})
        Return r
    End Function

    ' ---------------- EXEC ----------------
    Private Function StringArgs(t As List(Of Tok), from As Integer) As List(Of String)
        Dim r As New List(Of String)
        For Each part In SplitTop(t, from, t.Count)
            Dim a = part.Item1
            If a < part.Item2 AndAlso t(a).Kind = "v"c AndAlso a + 1 < part.Item2 AndAlso t(a + 1).Is_("=") Then a += 2
            If a >= part.Item2 Then Continue For
            Dim x = t(a)
            If x.Kind = "v"c Then
                Dim v As Object = Nothing
                vars.TryGetValue(x.Text, v)
                r.Add(AsText(v))
            Else
                r.Add(x.Text)
            End If
        Next
        Return r
    End Function

    Private Sub RunExec(t As List(Of Tok))
        If t.Count > 1 AndAlso t(1).Is_("(") Then
            Dim q As New List(Of Tok) From {New Tok("w"c, "SELECT")}
            q.AddRange(t.GetRange(2, MatchParen(t, 1) - 2))
            Dim sql = AsText(Query(q).Rows(0)(0))
            Dim inner = RunBatch(sql, Nothing, False)
            outs.AddRange(inner)
            If inner.Any(Function(o) o.Kind = "error") Then Throw New EngineError(inner.First(Function(o) o.Kind = "error").Number, inner.First(Function(o) o.Kind = "error").Message)
            Return
        End If
        Dim k = 1
        If t.Count > 3 AndAlso t(2).Is_("=") Then k = 3 ' EXEC @rc = proc
        Dim proc = t(k).Text
        While k + 2 < t.Count AndAlso t(k + 1).Is_(".") : k += 2 : proc = t(k).Text : End While
        Dim args = StringArgs(t, k + 1)
        Select Case proc.ToLowerInvariant()
            Case "sp_rename"
                textCols = Nothing
                Dim kind = If(args.Count > 2, args(2).ToUpperInvariant(), "")
                Dim parts = args(0).Split("."c).Select(Function(s) s.Trim("["c, "]"c)).Where(Function(s) Not s.Equals("dbo", StringComparison.OrdinalIgnoreCase)).ToArray()
                If kind = "COLUMN" OrElse parts.Length = 2 AndAlso kind <> "INDEX" Then
                    Exec("ALTER TABLE """ & parts(0) & """ RENAME COLUMN """ & parts(1) & """ TO """ & args(1) & """")
                ElseIf kind = "INDEX" Then
                    Throw New EngineError(50000, "The stand-in does not rename indexes (sp_rename ... 'INDEX').")
                Else
                    Dim isView = db.Exec("SELECT sql FROM sqlite_master WHERE type='view' AND name = '" & parts(0).Replace("'", "''") & "' COLLATE NOCASE")(0).Rows
                    If isView.Count > 0 Then
                        Exec("DROP VIEW """ & parts(0) & """")
                        Dim body = CStr(isView(0)(0))
                        Exec("CREATE VIEW """ & args(1) & """ " & body.Substring(body.IndexOf(" AS ", StringComparison.OrdinalIgnoreCase)))
                    Else
                        Exec("ALTER TABLE """ & parts(0) & """ RENAME TO """ & args(1) & """")
                    End If
                End If
                Done()
            Case "sp_addextendedproperty", "sp_updateextendedproperty", "sp_dropextendedproperty"
                ' descriptions (designer panes of views and the like) are not kept by the stand-in
                Done()
            Case "sp_detach_db"
                If args(0).Equals(CurrentDb, StringComparison.OrdinalIgnoreCase) Then Throw New EngineError(3703, "Cannot detach the database '" & args(0) & "' because it is currently in use.")
                FileOf(args(0))
                RegistryWrite("DELETE FROM standin_databases WHERE name = @n", New Dictionary(Of String, Object) From {{"@n", args(0)}})
                Done()
            Case "sp_executesql"
                Dim pars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                Dim parts = SplitTop(t, k + 1, t.Count)
                For Each part In parts.Skip(2)
                    If t(part.Item1).Kind = "v"c AndAlso t(part.Item1 + 1).Is_("=") Then
                        Dim q As New List(Of Tok) From {New Tok("w"c, "SELECT")}
                        q.AddRange(t.GetRange(part.Item1 + 2, part.Item2 - part.Item1 - 2))
                        pars(t(part.Item1).Text) = Query(q).Rows(0)(0)
                    End If
                Next
                Dim inner = RunBatch(args(0), pars, False)
                outs.AddRange(inner)
            Case Else
                Throw New EngineError(2812, "Could not find stored procedure '" & proc & "' (the stand-in runs no stored procedures).")
        End Select
    End Sub

    ' ---------------- databases ----------------
    Private Shared Function ClauseString(t As List(Of Tok), key As String, from As Integer) As String
        For k = from To t.Count - 3
            If t(k).Is_(key) AndAlso t(k + 1).Is_("=") Then Return t(k + 2).Text
        Next
        Return Nothing
    End Function

    Private Sub CreateDatabase(t As List(Of Tok))
        Dim name = t(2).Text
        Dim logAt = t.FindIndex(Function(k) k.Is_("LOG"))
        Dim fileName = ClauseString(If(logAt > 0, t.GetRange(0, logAt), t), "FILENAME", 3)
        Dim attach = t.Any(Function(k) k.Is_("ATTACH", "ATTACH_REBUILD_LOG"))
        If DbId(name) IsNot Nothing Then Throw New EngineError(1801, "Database '" & name & "' already exists. Choose a different database name.")
        Dim path = If(fileName Is Nothing, IO.Path.Combine(Settings.DataDir, name & ".mdf"), LocalPath(fileName))
        If attach Then
            If Not File.Exists(path) Then Throw New EngineError(5120, "Unable to open the physical file """ & fileName & """.")
        Else
            If File.Exists(path) Then Throw New EngineError(5170, "Cannot create file '" & path & "' because it already exists. Change the file path or the file name, and retry the operation.")
            Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(path)))
            Dim n As New SqliteDb(path)
            n.Exec("PRAGMA journal_mode=WAL")
            n.Exec("CREATE TABLE IF NOT EXISTS standin_info(k TEXT)")
            n.Exec("DROP TABLE standin_info")
            n.Close()
        End If
        RegistryWrite("INSERT INTO standin_databases(name, database_id, physical_name, create_date) VALUES (@n, (SELECT max(5, ifnull(max(database_id),4)+1) FROM standin_databases), @p, @d)",
                      New Dictionary(Of String, Object) From {{"@n", name}, {"@p", IO.Path.GetFullPath(path)}, {"@d", FormatDate(DateTime.Now)}})
    End Sub

    Private Sub DropDatabase(name As String)
        Dim path = FileOf(name)
        If name.Equals(CurrentDb, StringComparison.OrdinalIgnoreCase) Then Throw New EngineError(3702, "Cannot drop database """ & name & """ because it is currently in use.")
        RegistryWrite("DELETE FROM standin_databases WHERE name = @n", New Dictionary(Of String, Object) From {{"@n", name}})
        For Each suffix In {"", "-wal", "-shm"}
            If File.Exists(path & suffix) Then File.Delete(path & suffix)
        Next
    End Sub

    Private Sub Backup(t As List(Of Tok))
        If Not t(1).Is_("DATABASE") Then Throw New EngineError(50000, "The stand-in backs up whole databases only (BACKUP DATABASE ... TO DISK).")
        Dim target = LocalPath(ClauseString(t, "DISK", 3))
        Dim src As New SqliteDb(FileOf(t(2).Text))
        Try
            If File.Exists(target) Then File.Delete(target)
            Dim started = FormatDate(DateTime.Now)
            src.Exec("VACUUM INTO '" & target.Replace("'", "''") & "'")
            RegistryWrite("INSERT INTO standin_backups(database_name, position, physical_device_name, backup_start_date, backup_finish_date, name, description) VALUES (@n, 1, @p, @s, @f, @nm, @d)",
                          New Dictionary(Of String, Object) From {{"@n", CStr(Registry(t(2).Text).Select(Function(r) r(0)).FirstOrDefault())}, {"@p", target}, {"@s", started}, {"@f", FormatDate(DateTime.Now)},
                                                                  {"@nm", ClauseString(t, "NAME", 3)}, {"@d", ClauseString(t, "DESCRIPTION", 3)}})
        Finally
            src.Close()
        End Try
    End Sub

    Private Shared Sub CheckBackupFile(path As String)
        Dim ok = File.Exists(path)
        If ok Then
            Using f = File.OpenRead(path)
                Dim h(15) As Byte
                ok = f.Read(h, 0, 16) = 16 AndAlso Encoding.ASCII.GetString(h, 0, 15) = "SQLite format 3"
            End Using
        End If
        If Not ok Then Throw New EngineError(3201, "Cannot open backup device '" & path & "'. The file is missing or is not a backup.")
    End Sub

    Private Sub Restore(t As List(Of Tok))
        Dim source = LocalPath(ClauseString(t, "DISK", 2))
        CheckBackupFile(source)
        If t(1).Is_("VERIFYONLY") Then Return
        If Not t(1).Is_("DATABASE") Then Throw New EngineError(50000, "The stand-in does not support RESTORE " & t(1).Text & ".")
        Dim name = t(2).Text
        If name.Equals(CurrentDb, StringComparison.OrdinalIgnoreCase) Then Throw New EngineError(3101, "Exclusive access could not be obtained because the database is in use.")
        If DbId(name) Is Nothing Then
            Dim moveTo As String = Nothing
            For k = 0 To t.Count - 3
                If t(k).Is_("TO") AndAlso t(k + 1).Kind = "s"c AndAlso Not t(k + 1).Text.EndsWith(".ldf", StringComparison.OrdinalIgnoreCase) AndAlso k > 0 AndAlso t(k - 1).Kind = "s"c Then moveTo = t(k + 1).Text : Exit For
            Next
            Dim path = If(moveTo Is Nothing, IO.Path.Combine(Settings.DataDir, name & ".mdf"), LocalPath(moveTo))
            Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(path)))
            RegistryWrite("INSERT INTO standin_databases(name, database_id, physical_name, create_date) VALUES (@n, (SELECT max(5, ifnull(max(database_id),4)+1) FROM standin_databases), @p, @d)",
                          New Dictionary(Of String, Object) From {{"@n", name}, {"@p", IO.Path.GetFullPath(path)}, {"@d", FormatDate(DateTime.Now)}})
        End If
        Dim dest As New SqliteDb(FileOf(name))
        Dim src As New SqliteDb(source)
        Try
            dest.CopyFrom(src)
        Finally
            src.Close() : dest.Close()
        End Try
    End Sub

    ' ---------------- catalog views ----------------
    Private Sub Fill(name As String, cols As String, rows As IEnumerable(Of Object()))
        Exec("CREATE TEMP TABLE IF NOT EXISTS " & name & "(" & String.Join(",", cols.Split(","c).Select(Function(c) c & " COLLATE NOCASE")) & ")")
        Exec("DELETE FROM temp." & name)
        Dim n = cols.Split(","c).Length
        Dim sql = "INSERT INTO temp." & name & " VALUES (" & String.Join(",", Enumerable.Range(0, n).Select(Function(k) "@c" & k)) & ")"
        For Each r In rows
            Dim p As New Dictionary(Of String, Object)
            For k = 0 To n - 1 : p("@c" & k) = r(k) : Next
            Exec(sql, p)
        Next
    End Sub

    Private Function TablesAndViews() As List(Of Object())
        Return db.Exec("SELECT name, type, rowid, sql FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%' AND name NOT LIKE 'standin_%' ORDER BY name")(0).Rows
    End Function

    Private Sub RefreshCatalog(t As List(Of Tok))
        Dim names = New HashSet(Of String)(t.Where(Function(k) k.Kind = "w"c AndAlso (k.Text.StartsWith("sys_") OrElse k.Text.StartsWith("information_schema_"))).Select(Function(k) k.Text))
        If names.Count = 0 Then Return
        Dim dbs = Registry()
        dbs.Insert(0, New Object() {"master", 1L, IO.Path.Combine(Settings.DataDir, "master.sqlite"), Nothing})
        Dim me_ = dbs.FirstOrDefault(Function(r) CStr(r(0)).Equals(CurrentDb, StringComparison.OrdinalIgnoreCase))
        For Each n In names
            Select Case n
                Case "sys_databases"
                    Fill(n, "name,database_id,create_date,compatibility_level,collation_name,user_access,user_access_desc,is_read_only,state,state_desc,recovery_model_desc",
                         dbs.Select(Function(r) New Object() {r(0), r(1), r(3), 110, "SQL_Latin1_General_CP1_CI_AS", 0, "MULTI_USER", 0, 0, "ONLINE", "SIMPLE"}))
                Case "sys_backupset", "sys_backupmediafamily"
                    Dim hist As List(Of Object())
                    SyncLock RegistryLock
                        Dim m = Master()
                        hist = m.Exec("SELECT backup_set_id, database_name, position, backup_start_date, backup_finish_date, name, description, physical_device_name FROM standin_backups")(0).Rows
                        m.Close()
                    End SyncLock
                    If n = "sys_backupset" Then
                        Fill(n, "backup_set_id,media_set_id,database_name,position,backup_start_date,backup_finish_date,name,description,type", hist.Select(Function(r) New Object() {r(0), r(0), r(1), r(2), r(3), r(4), r(5), r(6), "D"}))
                    Else
                        Fill(n, "media_set_id,family_sequence_number,physical_device_name", hist.Select(Function(r) New Object() {r(0), 1, r(7)}))
                    End If
                Case "sys_sysdatabases"
                    Fill(n, "name,dbid,filename,crdate", dbs.Select(Function(r) New Object() {r(0), r(1), WindowsPath(CStr(r(2))), r(3)}))
                Case "sys_master_files"
                    Fill(n, "database_id,file_id,type,type_desc,name,physical_name,state_desc,size", dbs.Select(Function(r) New Object() {r(1), 1, 0, "ROWS", r(0), WindowsPath(CStr(r(2))), "ONLINE", If(File.Exists(CStr(r(2))), New FileInfo(CStr(r(2))).Length \ 8192, 0)}))
                Case "sys_database_files"
                    Fill(n, "file_id,type,type_desc,name,physical_name,state_desc,size", {New Object() {1, 0, "ROWS", me_(0), WindowsPath(CStr(me_(2))), "ONLINE", New FileInfo(CStr(me_(2))).Length \ 8192}})
                Case "sys_sysprocesses"
                    Dim all As List(Of Engine)
                    SyncLock Sessions : all = Sessions.Values.ToList() : End SyncLock
                    Fill(n, "spid,dbid,loginame,status,program_name", all.Select(Function(e) New Object() {e.Spid, DbId(e.CurrentDb), Settings.User, "sleeping", ""}))
                Case "sys_tables", "sys_objects", "sys_views"
                    Fill(n, "name,object_id,type,type_desc,schema_id,create_date,modify_date",
                         TablesAndViews().Where(Function(r) n = "sys_objects" OrElse (CStr(r(1)) = "view") = (n = "sys_views")).Select(Function(r) New Object() {r(0), r(2), If(CStr(r(1)) = "view", "V", "U"), If(CStr(r(1)) = "view", "VIEW", "USER_TABLE"), 1, Nothing, Nothing}))
                Case "sys_columns", "information_schema_columns"
                    Dim rows As New List(Of Object())
                    For Each tv In TablesAndViews()
                        For Each c In db.Exec("SELECT cid, name, type, ""notnull"", dflt_value, pk FROM pragma_table_info('" & CStr(tv(0)).Replace("'", "''") & "')")(0).Rows
                            Dim ty = If(c(2), "").ToString().ToLowerInvariant()
                            Dim m = Text.RegularExpressions.Regex.Match(ty, "^\s*([a-z0-9_]+)\s*(?:\(\s*(-?\d+)\s*(?:,\s*(\d+))?\))?")
                            Dim baseT = If(m.Groups(1).Value = "integer", "int", m.Groups(1).Value)
                            Dim len As Object = Nothing, prec As Object = Nothing, scale As Object = Nothing
                            If baseT.Contains("char") OrElse baseT.Contains("binary") Then len = If(m.Groups(2).Success, CLng(m.Groups(2).Value), 1L)
                            If baseT = "ntext" OrElse baseT = "text" OrElse baseT = "image" Then len = 2147483647L
                            If baseT = "decimal" OrElse baseT = "numeric" Then prec = If(m.Groups(2).Success, CLng(m.Groups(2).Value), 18L) : scale = If(m.Groups(3).Success, CLng(m.Groups(3).Value), 0L)
                            Dim isIdentity = CLng(c(5)) = 1 AndAlso baseT = "int" AndAlso CStr(tv(3)).ToUpperInvariant().Contains("AUTOINCREMENT")
                            If n = "sys_columns" Then
                                Dim bytes As Long
                                Select Case baseT
                                    Case "nchar", "nvarchar" : bytes = If(CLng(len) < 0, -1, CLng(len) * 2)
                                    Case "char", "varchar", "binary", "varbinary" : bytes = CLng(len)
                                    Case "bigint", "money", "datetime", "float" : bytes = 8
                                    Case "int", "real", "smalldatetime", "smallmoney" : bytes = 4
                                    Case "smallint" : bytes = 2
                                    Case "tinyint", "bit" : bytes = 1
                                    Case "date" : bytes = 3
                                    Case "uniqueidentifier", "ntext", "text", "image" : bytes = 16
                                    Case "decimal", "numeric" : bytes = If(CLng(prec) <= 9, 5, If(CLng(prec) <= 19, 9, 17))
                                    Case Else : bytes = 8
                                End Select
                                ' the type id columns hold the type name, which TYPE_NAME() gives back
                                rows.Add(New Object() {tv(2), c(1), CLng(c(0)) + 1, If(CLng(c(3)) = 1 OrElse isIdentity, 0, 1), If(isIdentity, 1, 0), bytes, baseT, baseT, baseT, If(prec, 0L), If(scale, 0L)})
                            Else
                                rows.Add(New Object() {CurrentDb, "dbo", tv(0), c(1), CLng(c(0)) + 1, c(4), If(CLng(c(3)) = 1 OrElse isIdentity, "NO", "YES"), baseT, len, prec, scale})
                            End If
                        Next
                    Next
                    If n = "sys_columns" Then
                        Fill(n, "object_id,name,column_id,is_nullable,is_identity,max_length,type_name,user_type_id,system_type_id,precision,scale", rows)
                    Else
                        Fill(n, "TABLE_CATALOG,TABLE_SCHEMA,TABLE_NAME,COLUMN_NAME,ORDINAL_POSITION,COLUMN_DEFAULT,IS_NULLABLE,DATA_TYPE,CHARACTER_MAXIMUM_LENGTH,NUMERIC_PRECISION,NUMERIC_SCALE", rows)
                    End If
                Case "information_schema_tables"
                    Fill(n, "TABLE_CATALOG,TABLE_SCHEMA,TABLE_NAME,TABLE_TYPE", TablesAndViews().Select(Function(r) New Object() {CurrentDb, "dbo", r(0), If(CStr(r(1)) = "view", "VIEW", "BASE TABLE")}))
                Case "information_schema_views"
                    Fill(n, "TABLE_CATALOG,TABLE_SCHEMA,TABLE_NAME,VIEW_DEFINITION", TablesAndViews().Where(Function(r) CStr(r(1)) = "view").Select(Function(r) New Object() {CurrentDb, "dbo", r(0), r(3)}))
                Case "sys_indexes"
                    Dim rows As New List(Of Object())
                    For Each tv In TablesAndViews()
                        Dim k = 1
                        For Each ix In db.Exec("SELECT name, ""unique"", origin FROM pragma_index_list('" & CStr(tv(0)).Replace("'", "''") & "')")(0).Rows
                            k += 1
                            rows.Add(New Object() {tv(2), ix(0), k, 2, ix(1), If(CStr(ix(2)) = "pk", 1, 0)})
                        Next
                    Next
                    Fill(n, "object_id,name,index_id,type,is_unique,is_primary_key", rows)
            End Select
        Next
    End Sub
End Class

Friend Class EngineError
    Inherits Exception
    Public Number As Integer
    Public Sub New(n As Integer, msg As String)
        MyBase.New(msg)
        Number = n
    End Sub
End Class
