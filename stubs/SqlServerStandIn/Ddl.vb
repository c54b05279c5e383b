' Stands in for SQL Server: CREATE TABLE and ALTER TABLE of T-SQL on SQLite tables (IDENTITY as an
' AUTOINCREMENT rowid, T-SQL type names kept as declared types, text columns compared without regard
' to case; ALTER COLUMN, DROP CONSTRAINT and the like rebuild the table).
Partial Friend Class Engine
    Private Shared ReadOnly ConstraintWords As String() = {"CONSTRAINT", "DEFAULT", "NOT", "NULL", "PRIMARY", "UNIQUE", "CHECK", "REFERENCES", "COLLATE", "FOREIGN", "GENERATED", "AS", "IDENTITY"}

    ''' <summary>One T-SQL column definition as SQLite column definition.</summary>
    Private Function ColumnDef(it As List(Of Tok), ByRef identity As Boolean) As String
        Dim name = New Tok("q"c, it(0).Text).ToString()
        If it.Count > 1 AndAlso it(1).Is_("AS") Then Return name & " AS " & Emit(Translate.Run(it.GetRange(2, it.Count - 2), Ctx()))
        Dim k = 1
        Dim typ = it(k).Text : k += 1
        If k < it.Count AndAlso it(k).Is_("(") Then
            Dim close = MatchParen(it, k)
            typ &= "(" & String.Join(",", SplitTop(it, k + 1, close).Select(Function(r) If(it(r.Item1).Is_("max"), "-1", it(r.Item1).Text))) & ")"
            k = close + 1
        End If
        Dim rest As New List(Of Tok)
        Dim collate As String = Nothing
        While k < it.Count
            Dim x = it(k)
            If x.Is_("IDENTITY") Then
                identity = True
                If k + 1 < it.Count AndAlso it(k + 1).Is_("(") Then k = MatchParen(it, k + 1)
            ElseIf x.Is_("ROWGUIDCOL", "SPARSE", "CLUSTERED", "NONCLUSTERED", "FILESTREAM") Then
            ElseIf x.Is_("NOT") AndAlso k + 1 < it.Count AndAlso it(k + 1).Is_("FOR") Then
                k += 2
            ElseIf x.Is_("COLLATE") Then
                collate = If(it(k + 1).U.Contains("_CS"), "BINARY", "NOCASE") : k += 1
            ElseIf x.Is_("PRIMARY") AndAlso identity Then
                k += 1
            Else
                rest.Add(x)
            End If
            k += 1
        End While
        ' PRIMARY KEY written before IDENTITY: the identity column is already SQLite's primary key
        If identity Then
            Dim pk = rest.FindIndex(Function(x) x.Is_("PRIMARY"))
            If pk >= 0 Then rest.RemoveRange(pk, 2)
        End If
        Dim lt = typ.ToLowerInvariant()
        ' date columns get text affinity, so that a value like '20240401' stays text
        If {"datetime", "date", "smalldatetime", "datetime2", "time", "datetimeoffset"}.Contains(lt) Then typ &= " text"
        If collate Is Nothing AndAlso (lt.Contains("char") OrElse lt.Contains("text") OrElse lt.StartsWith("uniqueidentifier") OrElse lt.StartsWith("sysname")) Then collate = "NOCASE"
        Dim sb As New StringBuilder(name & " " & If(identity, "INTEGER PRIMARY KEY AUTOINCREMENT", typ))
        If rest.Count > 0 Then sb.Append(" " & Emit(Translate.Run(rest, Ctx())))
        If collate IsNot Nothing AndAlso Not identity Then sb.Append(" COLLATE " & collate)
        Return sb.ToString()
    End Function

    Private Shared Function IsConstraintItem(it As List(Of Tok)) As Boolean
        Return it(0).Is_("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX")
    End Function

    ''' <summary>A table constraint without the SQL Server storage words; Nothing when it is to be left out.</summary>
    Private Function TableConstraint(it As List(Of Tok), identityCol As String) As String
        Dim x = it.Where(Function(k) Not k.Is_("CLUSTERED", "NONCLUSTERED")).ToList()
        Dim w = x.FindIndex(Function(k) k.Is_("WITH"))
        If w > 0 AndAlso w + 1 < x.Count AndAlso x(w + 1).Is_("(") Then x.RemoveRange(w, MatchParen(x, w + 1) - w + 1)
        Dim o = x.FindLastIndex(Function(k) k.Is_("ON"))
        If o > 0 AndAlso o = x.Count - 2 AndAlso Not x(o - 1).Is_("DELETE", "UPDATE") Then x.RemoveRange(o, 2)
        Dim kindAt = If(x(0).Is_("CONSTRAINT"), 2, 0)
        If x(kindAt).Is_("INDEX") Then Return Nothing
        If x(kindAt).Is_("PRIMARY") AndAlso identityCol IsNot Nothing Then
            Dim open = x.FindIndex(Function(k) k.Is_("("))
            Dim cols = SplitTop(x, open + 1, MatchParen(x, open))
            If cols.Count = 1 AndAlso x(cols(0).Item1).Text.Equals(identityCol, StringComparison.OrdinalIgnoreCase) Then Return Nothing
            x(kindAt) = New Tok("w"c, "UNIQUE") : x.RemoveAt(kindAt + 1)
        End If
        Return Emit(Translate.Run(x, Ctx()))
    End Function

    Private Sub CreateTable(t As List(Of Tok))
        Dim open = t.FindIndex(Function(k) k.Is_("("))
        Dim nm = t.GetRange(2, open - 2) : Names(nm, Ctx())
        Dim close = MatchParen(t, open)
        Dim items = SplitTop(t, open + 1, close).Select(Function(r) t.GetRange(r.Item1, r.Item2 - r.Item1)).Where(Function(l) l.Count > 0).ToList()
        Dim defs As New List(Of String)
        Dim identityCol As String = Nothing
        For Each it In items.Where(Function(l) Not IsConstraintItem(l))
            Dim ident = False
            defs.Add(ColumnDef(it, ident))
            If ident Then identityCol = it(0).Text
        Next
        For Each it In items.Where(Function(l) IsConstraintItem(l))
            Dim c = TableConstraint(it, identityCol)
            If c IsNot Nothing Then defs.Add(c)
        Next
        Exec("CREATE TABLE " & Emit(nm) & " (" & String.Join(", ", defs) & ")")
    End Sub

    Private Sub AlterTable(t As List(Of Tok))
        Dim k = 3
        While k + 1 < t.Count AndAlso t(k).Is_(".") : k += 2 : End While
        Dim nm = t.GetRange(2, k - 2) : Names(nm, Ctx())
        Dim table = nm(nm.Count - 1).Text
        If k < t.Count AndAlso t(k).Is_("WITH") Then k += 2
        Dim action = t(k)
        If action.Is_("CHECK", "NOCHECK") Then Return ' constraint checking switches: keys are not enforced here
        If action.Is_("ADD") Then
            For Each r In SplitTop(t, k + 1, t.Count)
                Dim it = t.GetRange(r.Item1, r.Item2 - r.Item1)
                If it(0).Is_("CONSTRAINT") AndAlso it.Count > 2 AndAlso it(2).Is_("DEFAULT") Then
                    Dim forAt = it.FindIndex(Function(z) z.Is_("FOR"))
                    Dim col = it(forAt + 1).Text
                    Dim dflt = Emit(Translate.Run(it.GetRange(0, forAt), Ctx()))
                    Rebuild(table, Sub(items)
                                       Dim c = FindColumn(items, col)
                                       RemoveClause(c, "DEFAULT")
                                       c.AddRange(Tokenize(dflt))
                                   End Sub)
                ElseIf IsConstraintItem(it) Then
                    Dim kindAt = If(it(0).Is_("CONSTRAINT"), 2, 0)
                    If it(kindAt).Is_("PRIMARY", "UNIQUE") Then
                        Dim open = it.FindIndex(Function(z) z.Is_("("))
                        Dim cols = it.GetRange(open, MatchParen(it, open) - open + 1).Where(Function(z) Not z.Is_("ASC", "DESC")).ToList()
                        Dim ixName = If(kindAt = 2, it(1).Text, table & "_key")
                        Exec("CREATE UNIQUE INDEX IF NOT EXISTS """ & ixName & """ ON """ & table & """ " & Emit(cols))
                    End If
                    ' FOREIGN KEY and CHECK constraints added later are not enforced by the stand-in
                Else
                    If it(0).Is_("COLUMN") Then it.RemoveAt(0)
                    Dim ident = False
                    Dim def = ColumnDef(it, ident)
                    If ident Then Throw New EngineError(50000, "The stand-in cannot add an IDENTITY column to the existing table '" & table & "'.")
                    ' SQL Server gives existing rows the default only for NOT NULL columns or WITH VALUES
                    Dim keepNull = it.Any(Function(z) z.Is_("DEFAULT")) AndAlso Not it.Any(Function(z) z.Is_("NOT")) AndAlso Not it.Any(Function(z) z.Is_("VALUES"))
                    If it.Any(Function(z) z.Is_("VALUES")) Then def = def.Replace(" WITH VALUES", "")
                    Try
                        Exec("ALTER TABLE """ & table & """ ADD COLUMN " & def)
                    Catch ex As SqliteException When ex.Message.Contains("duplicate column")
                        Throw New EngineError(2705, "Column names in each table must be unique. Column name '" & it(0).Text & "' in table '" & table & "' is specified more than once.")
                    Catch ex As SqliteException
                        Rebuild(table, Sub(items)
                                           Dim at = items.FindIndex(Function(i) IsConstraintItem(i))
                                           items.Insert(If(at < 0, items.Count, at), Tokenize(def))
                                       End Sub)
                    End Try
                    If keepNull Then Exec("UPDATE """ & table & """ SET """ & it(0).Text & """ = NULL")
                End If
            Next
        ElseIf action.Is_("DROP") Then
            Dim isColumn = t(k + 1).Is_("COLUMN")
            Dim from = k + If(isColumn OrElse t(k + 1).Is_("CONSTRAINT"), 2, 1)
            For Each r In SplitTop(t, from, t.Count)
                Dim name = t(r.Item1).Text
                If isColumn Then
                    Try
                        Exec("ALTER TABLE """ & table & """ DROP COLUMN """ & name & """")
                    Catch ex As SqliteException When ex.Message.Contains("no such column")
                        Throw New EngineError(4924, "ALTER TABLE DROP COLUMN failed because column '" & name & "' does not exist in table '" & table & "'.")
                    Catch ex As SqliteException
                        Rebuild(table, Sub(items) items.Remove(FindColumn(items, name)))
                    End Try
                Else
                    DropConstraint(table, name)
                End If
            Next
        ElseIf action.Is_("ALTER") AndAlso t(k + 1).Is_("COLUMN") Then
            Dim it = t.GetRange(k + 2, t.Count - k - 2)
            Dim ident = False
            Dim def = ColumnDef(it, ident)
            Rebuild(table, Sub(items)
                               Dim old = FindColumn(items, it(0).Text)
                               Dim newDef = Tokenize(def)
                               ' a default kept from the old definition
                               Dim d = old.FindIndex(Function(z) z.Is_("DEFAULT"))
                               If d > 0 AndAlso Not newDef.Any(Function(z) z.Is_("DEFAULT")) Then
                                   Dim s = If(d >= 2 AndAlso old(d - 2).Is_("CONSTRAINT"), d - 2, d)
                                   newDef.AddRange(old.GetRange(s, ClauseEnd(old, d) - s))
                               End If
                               If old.Any(Function(z) z.Is_("AUTOINCREMENT")) Then newDef = old
                               items(items.IndexOf(old)) = newDef
                           End Sub)
        Else
            Throw New EngineError(50000, "The stand-in does not support ALTER TABLE ... " & action.Text & ".")
        End If
    End Sub

    Private Shared Function FindColumn(items As List(Of List(Of Tok)), name As String) As List(Of Tok)
        Dim c = items.FirstOrDefault(Function(i) Not IsConstraintItem(i) AndAlso i(0).Text.Equals(name, StringComparison.OrdinalIgnoreCase))
        If c Is Nothing Then Throw New EngineError(4924, "Column '" & name & "' does not exist.")
        Return c
    End Function

    Private Shared Function ClauseEnd(it As List(Of Tok), start As Integer) As Integer
        Dim d = 0
        For j = start + 1 To it.Count - 1
            If it(j).Is_("(") Then d += 1
            If it(j).Is_(")") Then d -= 1
            If d = 0 AndAlso it(j).Kind = "w"c AndAlso ConstraintWords.Contains(it(j).U) Then Return j
        Next
        Return it.Count
    End Function

    Private Shared Sub RemoveClause(it As List(Of Tok), word As String)
        Dim d = it.FindIndex(Function(z) z.Is_(word))
        If d < 0 Then Return
        Dim s = If(d >= 2 AndAlso it(d - 2).Is_("CONSTRAINT"), d - 2, d)
        it.RemoveRange(s, ClauseEnd(it, d) - s)
    End Sub

    Private Sub DropConstraint(table As String, name As String)
        Dim found = False
        Rebuild(table, Sub(items)
                           For Each it In items.ToList()
                               Dim c = it.FindIndex(Function(z) z.Is_("CONSTRAINT"))
                               While c >= 0
                                   If c + 1 < it.Count AndAlso it(c + 1).Text.Equals(name, StringComparison.OrdinalIgnoreCase) Then
                                       found = True
                                       If c = 0 Then
                                           items.Remove(it)
                                       Else
                                           it.RemoveRange(c, ClauseEnd(it, c + 2) - c)
                                       End If
                                       Exit While
                                   End If
                                   c = it.FindIndex(c + 1, Function(z) z.Is_("CONSTRAINT"))
                               End While
                           Next
                           If Not found Then
                               Dim ix = db.Exec("SELECT name FROM sqlite_master WHERE type='index' AND name = '" & name.Replace("'", "''") & "' COLLATE NOCASE")(0).Rows
                               If ix.Count = 0 Then Throw New EngineError(3728, "'" & name & "' is not a constraint. Could not drop constraint. See previous errors.")
                           End If
                       End Sub)
        If Not found Then Exec("DROP INDEX """ & name & """")
    End Sub

    ''' <summary>Re-creates a table from its own definition changed by edit, keeping the data and indexes.</summary>
    Private Sub Rebuild(table As String, edit As Action(Of List(Of List(Of Tok))))
        Dim rows = db.Exec("SELECT sql, name FROM sqlite_master WHERE type='table' AND name = '" & table.Replace("'", "''") & "' COLLATE NOCASE")(0).Rows
        If rows.Count = 0 Then Throw New EngineError(4902, "Cannot find the object """ & table & """ because it does not exist or you do not have permissions.")
        table = CStr(rows(0)(1))
        Dim t = Tokenize(CStr(rows(0)(0)))
        Dim open = t.FindIndex(Function(k) k.Is_("("))
        Dim items = SplitTop(t, open + 1, MatchParen(t, open)).Select(Function(r) t.GetRange(r.Item1, r.Item2 - r.Item1)).ToList()
        Dim oldCols = items.Where(Function(i) Not IsConstraintItem(i)).Select(Function(i) i(0).Text).ToList()
        edit(items)
        Dim keep = items.Where(Function(i) Not IsConstraintItem(i) AndAlso Not i.Any(Function(z) z.Is_("AS") AndAlso i.IndexOf(z) = 1)).Select(Function(i) i(0).Text).
            Where(Function(c) oldCols.Contains(c, StringComparer.OrdinalIgnoreCase)).Select(Function(c) """" & c & """").ToList()
        Dim idx = db.Exec("SELECT sql FROM sqlite_master WHERE type='index' AND tbl_name = '" & table.Replace("'", "''") & "' AND sql IS NOT NULL")(0).Rows
        Exec("PRAGMA legacy_alter_table=ON")
        Exec("SAVEPOINT standin_rebuild")
        Try
            Exec("CREATE TABLE ""standin_new"" (" & String.Join(", ", items.Select(Function(i) Emit(i))) & ")")
            Exec("INSERT INTO ""standin_new"" (" & String.Join(",", keep) & ") SELECT " & String.Join(",", keep) & " FROM """ & table & """")
            Exec("DROP TABLE """ & table & """")
            Exec("ALTER TABLE ""standin_new"" RENAME TO """ & table & """")
            For Each r In idx
                Try
                    Exec(CStr(r(0)))
                Catch ex As SqliteException
                End Try
            Next
            Exec("RELEASE standin_rebuild")
        Catch
            Exec("ROLLBACK TO standin_rebuild") : Exec("RELEASE standin_rebuild")
            Throw
        Finally
            Exec("PRAGMA legacy_alter_table=OFF")
        End Try
    End Sub
End Class
