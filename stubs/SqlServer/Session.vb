' SQL Server stand-in: one client's session on one database, running its T-SQL batches on that database's SQLite file.
Imports System.Globalization
Imports System.Text.RegularExpressions

Friend Class ResultSet
    Public Names As New List(Of String)
    Public Types As New List(Of ColType)
    Public Rows As New List(Of Object())
End Class

' What one statement gives back: rows, a row count, or a transaction change.
Friend Class StatementResult
    Public Rows As ResultSet
    Public Count As Long = -1
    Public CurCmd As Integer
    Public TranChange As Integer      ' 8 begin, 9 commit, 10 rollback (ENVCHANGE types)
End Class

Friend Class Session
    Private Shared ReadOnly CreateLock As New Object
    Private Cnn As SqliteConnection
    Private Params As Dictionary(Of String, Object)
    Private Emit As Action(Of StatementResult)
    Public Database As String
    Public InTran As Boolean
    Public TranId As Long
    Private CatalogueVersion As Long = -1

    ' Opens database name (EXPORT4, MASTER) in dataFolder, creating it from schemaFolder\name.sql first.
    Public Sub Open(name As String, dataFolder As String, schemaFolder As String)
        Database = name
        Dim path = IO.Path.Combine(dataFolder, name & ".db")
        SyncLock CreateLock
            If Not File.Exists(path) Then
                Dim script = FindScript(schemaFolder, name)
                If script Is Nothing AndAlso Not String.Equals(name, "MASTER", StringComparison.OrdinalIgnoreCase) Then
                    Throw New TSqlException(4060, "Cannot open database """ & name & """ requested by the login. The login failed.")
                End If
                Dim tmp = path & ".new"
                If File.Exists(tmp) Then File.Delete(tmp)
                OpenFile(tmp)
                Exec("PRAGMA journal_mode=WAL")
                Try
                    If script IsNot Nothing Then
                        Console.WriteLine("SqlServer: creating " & path & " from " & script)
                        Exec("BEGIN")
                        For Each batch In Regex.Split(File.ReadAllText(script), "^\s*GO\s*\d*\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                            Run(batch, New Dictionary(Of String, Object), Sub(r)
                                                                            End Sub)
                        Next
                        Exec("COMMIT")
                    End If
                Finally
                    Close()
                End Try
                File.Move(tmp, path)
            End If
        End SyncLock
        OpenFile(path)
    End Sub

    Private Shared Function FindScript(folder As String, name As String) As String
        If Not Directory.Exists(folder) Then Return Nothing
        Return Directory.GetFiles(folder).FirstOrDefault(Function(f) String.Equals(IO.Path.GetFileName(f), name & ".sql", StringComparison.OrdinalIgnoreCase))
    End Function

    Private Sub OpenFile(path As String)
        Cnn = New SqliteConnection("Data Source=" & path & ";Version=3")
        Cnn.Open()
        Exec("PRAGMA busy_timeout=20000")
        Exec("CREATE TEMP TABLE SYSOBJECTS (name nvarchar(128) COLLATE TSQLCI, id int, xtype nchar(2) COLLATE TSQLCI, uid smallint, parent_obj int, crdate datetime, type nchar(2) COLLATE TSQLCI)")
        Exec("CREATE TEMP TABLE INFORMATION_SCHEMA_COLUMNS (TABLE_CATALOG nvarchar(128) COLLATE TSQLCI, TABLE_SCHEMA nvarchar(128) COLLATE TSQLCI, TABLE_NAME nvarchar(128) COLLATE TSQLCI, " &
             "COLUMN_NAME nvarchar(128) COLLATE TSQLCI, ORDINAL_POSITION int, COLUMN_DEFAULT nvarchar(4000) COLLATE TSQLCI, IS_NULLABLE varchar(3) COLLATE TSQLCI, DATA_TYPE nvarchar(128) COLLATE TSQLCI, " &
             "CHARACTER_MAXIMUM_LENGTH int, NUMERIC_PRECISION tinyint, NUMERIC_SCALE int)")
    End Sub

    Public Sub Close()
        If Cnn IsNot Nothing Then Cnn.Dispose()
        Cnn = Nothing
    End Sub

    Private Function Exec(sql As String) As Integer
        Using cmd As New SqliteCommand(sql, Cnn)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ' ---------------- transactions ----------------

    Public Sub BeginTran()
        ' A BEGIN TRANSACTION inside an open one does nothing here, and a single COMMIT or
        ' ROLLBACK then ends it, unlike SQL Server, where each BEGIN raises @@TRANCOUNT and only
        ' the outermost COMMIT commits.
        If InTran Then Return
        Exec("BEGIN IMMEDIATE")
        InTran = True
        TranId += 1
    End Sub

    Public Sub CommitTran()
        If Not InTran Then Throw New TSqlException(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Exec("COMMIT")
        InTran = False
    End Sub

    Public Sub RollbackTran()
        If Not InTran Then Throw New TSqlException(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Exec("ROLLBACK")
        InTran = False
    End Sub

    ' ---------------- batches ----------------

    ' Runs a T-SQL batch with its parameters (names upper-cased, with @); each statement's result goes to emit.
    Public Sub Run(sql As String, prms As Dictionary(Of String, Object), emit As Action(Of StatementResult))
        Params = prms
        Me.Emit = emit
        Dim stmts = SplitStatements(Tokenize(sql))
        Dim i = 0
        While i < stmts.Count
            i = RunUnit(stmts, i, True)
        End While
    End Sub

    ' Runs (or, when run is False, skips) the statement or block at i; returns the index after it.
    Private Function RunUnit(stmts As List(Of List(Of Tok)), i As Integer, run As Boolean) As Integer
        Dim s = stmts(i)
        If s(0).IsWord("IF") Then
            Dim cond = run AndAlso Condition(s.GetRange(1, s.Count - 1))
            If i + 1 >= stmts.Count Then Throw New TSqlException(102, "Incorrect syntax near the end of the batch.")
            Dim j = RunUnit(stmts, i + 1, run AndAlso cond)
            If j < stmts.Count AndAlso stmts(j).Count = 1 AndAlso stmts(j)(0).IsWord("ELSE") Then
                j = RunUnit(stmts, j + 1, run AndAlso Not cond)
            End If
            Return j
        End If
        If s.Count = 1 AndAlso s(0).IsWord("BEGIN") Then
            Dim j = i + 1
            While j < stmts.Count AndAlso Not (stmts(j).Count = 1 AndAlso stmts(j)(0).IsWord("END"))
                j = RunUnit(stmts, j, run)
            End While
            If j >= stmts.Count Then Throw New TSqlException(102, "Incorrect syntax near the end of the batch: BEGIN without END.")
            Return j + 1
        End If
        If s.Count = 1 AndAlso s(0).IsWord("ELSE", "END") Then Throw New TSqlException(156, "Incorrect syntax near the keyword '" & s(0).Text & "'.")
        If run Then Simple(s)
        Return i + 1
    End Function

    Private Function Condition(cond As List(Of Tok)) As Boolean
        Dim q = New List(Of Tok)(Tokenize("SELECT CASE WHEN"))
        q.AddRange(Rewrite(cond))
        q.AddRange(Tokenize("THEN 1 ELSE 0 END"))
        Using cmd = Command(q)
            Return Convert.ToInt64(cmd.ExecuteScalar()) = 1
        End Using
    End Function

    ' A SQLite command for toks, with the parameters it names bound; the catalogue tables refreshed if it reads them.
    Private Function Command(toks As List(Of Tok)) As SqliteCommand
        If toks.Any(Function(t) t.IsWord("SYSOBJECTS", "INFORMATION_SCHEMA_COLUMNS")) Then
            ' The catalogue tables are filled again only after the schema has changed.
            Dim version As Long
            Using v As New SqliteCommand("PRAGMA main.schema_version", Cnn)
                version = Convert.ToInt64(v.ExecuteScalar())
            End Using
            If version <> CatalogueVersion Then
                RefreshSysObjects()
                RefreshColumns()
                CatalogueVersion = version
            End If
        End If
        toks = DateComparisons(toks)
        Dim cmd As New SqliteCommand(Join(toks), Cnn)
        For Each name In toks.Where(Function(t) t.Kind = TokKind.Param).Select(Function(t) t.Text).Distinct()
            Dim v As Object = Nothing
            If Not Params.TryGetValue(name, v) Then Throw New TSqlException(137, "Must declare the scalar variable """ & name & """.")
            cmd.Parameters.AddWithValue(name, ToSqlite(v))
        Next
        Return cmd
    End Function

    ' A text literal or parameter compared with a datetime column is read as a datetime, as SQL Server does.
    Private Function DateComparisons(toks As List(Of Tok)) As List(Of Tok)
        Dim ops = {"=", "<>", "!=", "<", ">", "<=", ">="}
        If Not toks.Any(Function(t) t.Kind = TokKind.Sym AndAlso ops.Contains(t.Text)) Then Return toks
        Dim dates As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For k = 1 To toks.Count - 1
            If toks(k).IsName AndAlso toks(k - 1).IsWord("FROM", "JOIN", "UPDATE", "INTO") Then
                Try
                    For Each c In ColumnTypes(toks(k).Text)
                        If ColType.Parse(c.Value).Kind = WireKind.DateTime Then dates.Add(c.Key)
                    Next
                Catch ex As TSqlException
                End Try
            End If
        Next
        If dates.Count = 0 Then Return toks
        Dim out As New List(Of Tok)(toks)
        For k = out.Count - 2 To 1 Step -1
            If out(k).Kind <> TokKind.Sym OrElse Not ops.Contains(out(k).Text) Then Continue For
            For Each pair In {New Integer() {k - 1, k + 1}, New Integer() {k + 1, k - 1}}
                Dim col = out(pair(0)), other = out(pair(1))
                If col.IsName AndAlso dates.Contains(col.Text) AndAlso (other.Kind = TokKind.Param OrElse other.Kind = TokKind.Str) Then
                    out.RemoveAt(pair(1))
                    out.InsertRange(pair(1), Wrap(New List(Of Tok) From {other}, "datetime"))
                    Exit For
                End If
            Next
        Next
        Return out
    End Function

    Private Shared Function ToSqlite(v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
        Return v
    End Function

    ''' <summary>
    ''' SET, USE, PRINT and GO are accepted and dropped without effect, so USE never changes
    ''' Database, unlike SQL Server, which changes the option, switches database or sends the
    ''' message.
    ''' </summary>
    Private Sub Simple(s As List(Of Tok))
        Dim w = s(0)
        If w.IsWord("SELECT") Then
            Query(Rewrite(s))
        ElseIf w.IsWord("INSERT") Then
            Dml(Insert(Rewrite(s)), &HC3)
        ElseIf w.IsWord("UPDATE") Then
            Dml(Update(Rewrite(s)), &HC5)
        ElseIf w.IsWord("DELETE") Then
            Dim r = Rewrite(s)
            If Not r(1).IsWord("FROM") Then r.Insert(1, New Tok(TokKind.Word, "FROM"))
            Dml(r, &HC4)
        ElseIf w.IsWord("TRUNCATE") Then
            Dim r = Rewrite(s)
            ' TRUNCATE runs as DELETE FROM, which leaves SQLite's AUTOINCREMENT counter where it
            ' was, unlike SQL Server, where TRUNCATE TABLE reseeds the IDENTITY column.
            Dml(New List(Of Tok)(Tokenize("DELETE FROM")).Concat(r.Skip(2)).ToList(), 0)
        ElseIf w.IsWord("CREATE") Then
            Create(Rewrite(s))
        ElseIf w.IsWord("DROP") Then
            Drop(Rewrite(s))
        ElseIf w.IsWord("ALTER") Then
            Alter(Rewrite(s))
        ElseIf w.IsWord("BEGIN") Then
            BeginTran()
            Emit(New StatementResult With {.TranChange = 8})
        ElseIf w.IsWord("COMMIT") Then
            CommitTran()
            Emit(New StatementResult With {.TranChange = 9})
        ElseIf w.IsWord("ROLLBACK") Then
            RollbackTran()
            Emit(New StatementResult With {.TranChange = 10})
        ElseIf w.IsWord("SET", "USE", "PRINT", "GO") Then
            ' Session settings and messages: nothing to keep.
        ElseIf w.IsWord("EXEC", "EXECUTE") Then
            Execute(s)
        Else
            Throw New TSqlException(102, "Incorrect syntax near '" & w.Text & "'.")
        End If
    End Sub

    Private Sub Execute(s As List(Of Tok))
        Dim procAt = 1
        While procAt + 2 < s.Count AndAlso s(procAt + 1).IsSym(".")
            procAt += 2
        End While
        Dim proc = s(procAt).Text
        ' sp_addextendedproperty returns without storing anything, unlike SQL Server, which
        ' records the property; sp_executesql runs the first string literal after the procedure
        ' name with the outer batch's parameters, not the parameter definitions and arguments that
        ' SQL Server binds from the call.
        If String.Equals(proc, "sp_addextendedproperty", StringComparison.OrdinalIgnoreCase) Then Return
        If String.Equals(proc, "sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim text = s.Skip(procAt + 1).FirstOrDefault(Function(t) t.Kind = TokKind.Str)
            If text IsNot Nothing Then
                Dim saveP = Params, saveE = Emit
                Run(text.Text, saveP, saveE)
                Params = saveP : Emit = saveE
                Return
            End If
        End If
        Throw New TSqlException(2812, "Could not find stored procedure '" & proc & "'.")
    End Sub

    ' ---------------- SELECT and DML ----------------

    Private Sub Query(toks As List(Of Tok))
        Dim rs As New ResultSet
        Using cmd = Command(toks)
            Using r = cmd.ExecuteReader()
                Dim decl As New List(Of String)
                For c = 0 To r.FieldCount - 1
                    rs.Names.Add(r.GetName(c))
                    decl.Add(r.GetDataTypeName(c))
                Next
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    For c = 0 To r.FieldCount - 1
                        row(c) = r.GetValue(c)
                    Next
                    rs.Rows.Add(row)
                End While
                For c = 0 To decl.Count - 1
                    rs.Types.Add(If(String.IsNullOrEmpty(decl(c)), Infer(rs.Rows, c), ColType.Parse(decl(c))))
                Next
            End Using
        End Using
        For Each row In rs.Rows
            For c = 0 To row.Length - 1
                row(c) = rs.Types(c).Convert(row(c), True)
            Next
        Next
        Emit(New StatementResult With {.Rows = rs, .Count = rs.Rows.Count, .CurCmd = &HC1})
    End Sub

    ' The type of an expression column, chosen from its values.
    Private Shared Function Infer(rows As List(Of Object()), c As Integer) As ColType
        Dim vals = rows.Select(Function(r) r(c)).Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
        If vals.Count = 0 Then Return ColType.Parse("int")
        If vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer) Then
            Return ColType.Parse(If(vals.All(Function(v) Math.Abs(Convert.ToInt64(v)) <= Integer.MaxValue), "int", "bigint"))
        End If
        If vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Double) Then Return ColType.Parse("float")
        If vals.All(Function(v) TypeOf v Is Decimal OrElse TypeOf v Is Long) Then Return ColType.Parse("decimal(38,10)")
        If vals.All(Function(v) TypeOf v Is Date OrElse (TypeOf v Is String AndAlso Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$"))) Then Return ColType.Parse("datetime")
        If vals.All(Function(v) TypeOf v Is Boolean) Then Return ColType.Parse("bit")
        Return ColType.Parse(If(vals.Any(Function(v) Convert.ToString(v, CultureInfo.InvariantCulture).Length > 4000), "nvarchar(max)", "nvarchar(4000)"))
    End Function

    Private Sub Dml(toks As List(Of Tok), curCmd As Integer)
        Using cmd = Command(toks)
            Dim n = cmd.ExecuteNonQuery()
            Emit(New StatementResult With {.Count = Math.Max(n, 0), .CurCmd = curCmd})
        End Using
    End Sub

    ' Declared types of a table's columns, by upper-cased name, in order.
    Private Function ColumnTypes(table As String) As List(Of KeyValuePair(Of String, String))
        Dim res As New List(Of KeyValuePair(Of String, String))
        Using cmd As New SqliteCommand("PRAGMA table_info(" & New Tok(TokKind.Quoted, table).Sqlite() & ")", Cnn)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    res.Add(New KeyValuePair(Of String, String)(CStr(r("name")).ToUpperInvariant(), Convert.ToString(r("type"))))
                End While
            End Using
        End Using
        If res.Count = 0 Then Throw New TSqlException(208, "Invalid object name '" & table & "'.")
        Return res
    End Function

    Private Shared Function Wrap(expr As List(Of Tok), decl As String) As List(Of Tok)
        If String.IsNullOrEmpty(decl) Then Return expr
        Return ConvertCall(expr, decl)
    End Function

    ' INSERT [INTO] t [(cols)] VALUES (...),...: each value converted into its column's type.
    Private Function Insert(s As List(Of Tok)) As List(Of Tok)
        Dim k = 1
        If s(k).IsWord("INTO") Then k += 1
        Dim table = s(k)
        k += 1
        Dim out As New List(Of Tok)(Tokenize("INSERT INTO"))
        out.Add(table)
        Dim types = ColumnTypes(table.Text)
        Dim cols As New List(Of String)
        If k < s.Count AndAlso s(k).IsSym("(") Then
            Dim cl = CloseParen(s, k)
            For Each c In SplitCommas(s, k + 1, cl)
                cols.Add(c(c.Count - 1).Text.ToUpperInvariant())
            Next
            out.AddRange(s.GetRange(k, cl - k + 1))
            k = cl + 1
        Else
            cols = types.Select(Function(t) t.Key).ToList()
        End If
        If k < s.Count AndAlso s(k).IsWord("VALUES") Then
            out.Add(s(k))
            k += 1
            While k < s.Count AndAlso s(k).IsSym("(")
                Dim cl = CloseParen(s, k)
                Dim vals = SplitCommas(s, k + 1, cl)
                If vals.Count <> cols.Count Then Throw New TSqlException(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.")
                out.Add(s(k))
                For v = 0 To vals.Count - 1
                    If v > 0 Then out.Add(New Tok(TokKind.Sym, ","))
                    Dim col = cols(v)
                    Dim decl = types.FirstOrDefault(Function(t) t.Key = col)
                    If decl.Key Is Nothing Then Throw New TSqlException(207, "Invalid column name '" & col & "'.")
                    out.AddRange(Wrap(vals(v), decl.Value))
                Next
                out.Add(s(cl))
                k = cl + 1
                If k < s.Count AndAlso s(k).IsSym(",") Then
                    out.Add(s(k))
                    k += 1
                End If
            End While
        End If
        out.AddRange(s.Skip(k))
        Return out
    End Function

    ' UPDATE t SET c = e, ... [FROM ...] [WHERE ...]: each e converted into its column's type.
    Private Function Update(s As List(Of Tok)) As List(Of Tok)
        Dim setAt = s.FindIndex(Function(t) t.IsWord("SET"))
        If setAt < 2 Then Throw New TSqlException(102, "Incorrect syntax near 'UPDATE'.")
        Dim table = s(setAt - 1)
        Dim types = ColumnTypes(table.Text)
        Dim endAt = s.Count
        Dim d = 0
        For k = setAt + 1 To s.Count - 1
            If s(k).IsSym("(") Then d += 1
            If s(k).IsSym(")") Then d -= 1
            If d = 0 AndAlso s(k).IsWord("WHERE", "FROM") Then endAt = k : Exit For
        Next
        Dim out As New List(Of Tok)(s.GetRange(0, setAt + 1))
        Dim first = True
        For Each a In SplitCommas(s, setAt + 1, endAt)
            Dim eq = a.FindIndex(Function(t) t.IsSym("="))
            If eq < 1 Then Throw New TSqlException(102, "Incorrect syntax near 'SET'.")
            Dim col = a(eq - 1).Text.ToUpperInvariant()
            Dim decl = types.FirstOrDefault(Function(t) t.Key = col)
            If decl.Key Is Nothing Then Throw New TSqlException(207, "Invalid column name '" & a(eq - 1).Text & "'.")
            If Not first Then out.Add(New Tok(TokKind.Sym, ","))
            first = False
            out.Add(a(eq - 1))
            out.Add(a(eq))
            out.AddRange(Wrap(a.GetRange(eq + 1, a.Count - eq - 1), decl.Value))
        Next
        out.AddRange(s.Skip(endAt))
        Return out
    End Function

    ' ---------------- DDL ----------------

    Private Sub Create(s As List(Of Tok))
        Dim k = 1
        If s(k).IsWord("TABLE") Then
            CreateTable(s)
            Return
        End If
        If s(k).IsWord("VIEW") Then
            Exec(Join(s))
            Emit(New StatementResult)
            Return
        End If
        ' CREATE [UNIQUE] [CLUSTERED|NONCLUSTERED] INDEX name ON t (cols) [WITH (...)] [ON filegroup]
        Dim out As New List(Of Tok)
        Dim onCount = 0
        For k = 0 To s.Count - 1
            Dim t = s(k)
            If t.IsWord("CLUSTERED", "NONCLUSTERED") Then Continue For
            If t.IsWord("WITH") AndAlso k + 1 < s.Count AndAlso s(k + 1).IsSym("(") Then k = CloseParen(s, k + 1) : Continue For
            If t.IsWord("ON") Then
                onCount += 1
                If onCount > 1 Then Exit For
            End If
            out.Add(t)
        Next
        If Not out.Any(Function(t) t.IsWord("INDEX")) Then Throw New TSqlException(102, "Incorrect syntax near 'CREATE'.")
        Exec(Join(out))
        Emit(New StatementResult)
    End Sub

    ' CREATE TABLE as SQL Server scripts it, as SQLite takes it: the declared types kept (nvarchar(max) as
    ' nvarchar(-1)), text columns compared as SQL Server compares them, filegroups and index options left out.
    Private Sub CreateTable(s As List(Of Tok))
        Dim open = s.FindIndex(Function(t) t.IsSym("("))
        If open < 3 Then Throw New TSqlException(102, "Incorrect syntax near 'TABLE'.")
        Dim table = s(open - 1)
        Dim parts = SplitCommas(s, open + 1, CloseParen(s, open))
        Dim pk As List(Of String) = Nothing
        For Each p In parts
            Dim pkAt = p.FindIndex(Function(t) t.IsWord("PRIMARY"))
            If pkAt >= 0 AndAlso (p(0).IsWord("CONSTRAINT", "PRIMARY")) Then
                Dim o = p.FindIndex(pkAt, Function(t) t.IsSym("("))
                pk = SplitCommas(p, o + 1, CloseParen(p, o)).Select(Function(c) c(0).Text.ToUpperInvariant()).ToList()
            End If
        Next
        Dim defs As New List(Of String)
        Dim identity As String = Nothing
        Dim identityInline = False
        For Each p In parts
            If p(0).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then
                ' FOREIGN KEY, CHECK and INDEX entries, and inline REFERENCES and CHECK clauses
                ' further down, are left out, so none of them is enforced, unlike SQL Server,
                ' which enforces such constraints.
                If p.Any(Function(t) t.IsWord("FOREIGN", "CHECK", "INDEX")) AndAlso Not p.Any(Function(t) t.IsWord("PRIMARY", "UNIQUE")) Then Continue For
                If identityInline AndAlso p.Any(Function(t) t.IsWord("PRIMARY")) Then Continue For
                defs.Add(Join(TableOptionsOut(p)))
                Continue For
            End If
            Dim name = p(0)
            Dim k = 1
            Dim typeEnd = k + 1
            If typeEnd < p.Count AndAlso p(typeEnd).IsSym("(") Then typeEnd = CloseParen(p, typeEnd) + 1
            Dim decl = TypeText(p, k, typeEnd)
            Dim rest As New List(Of Tok)
            Dim isIdentity = False
            k = typeEnd
            While k < p.Count
                Dim t = p(k)
                ' A COLLATE clause is skipped with its name, and every text column gets TSQLCI
                ' instead, unlike SQL Server, which uses the collation the column declares.
                If t.IsWord("COLLATE") Then
                    k += 1
                ElseIf t.IsWord("IDENTITY") Then
                    isIdentity = True
                    If k + 1 < p.Count AndAlso p(k + 1).IsSym("(") Then k = CloseParen(p, k + 1)
                ElseIf t.IsWord("NOT") AndAlso k + 2 < p.Count AndAlso p(k + 1).IsWord("FOR") Then
                    k += 2
                ElseIf t.IsWord("ROWGUIDCOL", "SPARSE", "CLUSTERED", "NONCLUSTERED") Then
                ElseIf t.IsWord("REFERENCES", "CHECK") Then
                    Exit While
                ElseIf t.IsWord("WITH") AndAlso k + 1 < p.Count AndAlso p(k + 1).IsSym("(") Then
                    k = CloseParen(p, k + 1)
                Else
                    rest.Add(t)
                End If
                k += 1
            End While
            Dim col = name.Sqlite() & " "
            If isIdentity AndAlso (pk Is Nothing OrElse (pk.Count = 1 AndAlso pk(0) = name.Text.ToUpperInvariant())) Then
                identityInline = True
                rest.RemoveAll(Function(t) t.IsWord("PRIMARY", "KEY", "NULL", "NOT"))
                col &= "integer PRIMARY KEY AUTOINCREMENT"
            Else
                If isIdentity Then identity = name.Text
                col &= decl
                If ColType.IsTextDecl(decl) Then col &= " COLLATE TSQLCI"
            End If
            defs.Add((col & " " & Join(rest)).Trim())
        Next
        Exec("CREATE TABLE " & table.Sqlite() & " (" & String.Join(", ", defs) & ")")
        If identity IsNot Nothing Then
            ' An IDENTITY column beside another primary key: numbered on insert.
            Dim t = table.Sqlite()
            Dim c = New Tok(TokKind.Quoted, identity).Sqlite()
            ' A column numbered by this trigger takes the table's current maximum plus one, so
            ' once its highest rows are deleted their numbers are given out again, unlike a SQL
            ' Server IDENTITY, which keeps counting on from its last value.
            Exec("CREATE TRIGGER " & New Tok(TokKind.Quoted, table.Text & "_identity").Sqlite() & " AFTER INSERT ON " & t & " WHEN NEW." & c & " IS NULL BEGIN UPDATE " & t &
                 " SET " & c & " = (SELECT IFNULL(MAX(" & c & "), 0) + 1 FROM " & t & ") WHERE rowid = NEW.rowid; END")
        End If
        Emit(New StatementResult)
    End Sub

    Private Shared Function TableOptionsOut(p As List(Of Tok)) As List(Of Tok)
        Dim out As New List(Of Tok)
        For k = 0 To p.Count - 1
            Dim t = p(k)
            If t.IsWord("CLUSTERED", "NONCLUSTERED") Then Continue For
            If t.IsWord("WITH") AndAlso k + 1 < p.Count AndAlso p(k + 1).IsSym("(") Then k = CloseParen(p, k + 1) : Continue For
            If t.IsWord("ON") Then Exit For
            out.Add(t)
        Next
        Return out
    End Function

    ' DROP TABLE|VIEW [IF EXISTS] a[, b]
    Private Sub Drop(s As List(Of Tok))
        If Not s(1).IsWord("TABLE", "VIEW", "INDEX") Then Throw New TSqlException(102, "Incorrect syntax near 'DROP'.")
        Dim kind = s(1).Text.ToUpperInvariant()
        Dim k = 2
        Dim ifExists = False
        If s(k).IsWord("IF") Then ifExists = True : k += 2
        For Each n In SplitCommas(s, k, s.Count)
            Dim name = n(n.Count - 1).Text
            Dim exists As Boolean
            Using cmd As New SqliteCommand("SELECT COUNT(*) FROM sqlite_master WHERE type = @T AND name = @N COLLATE NOCASE", Cnn)
                cmd.Parameters.AddWithValue("@T", kind.ToLowerInvariant())
                cmd.Parameters.AddWithValue("@N", name)
                exists = Convert.ToInt64(cmd.ExecuteScalar()) > 0
            End Using
            If Not exists Then
                If ifExists Then Continue For
                Throw New TSqlException(3701, "Cannot drop the " & kind.ToLowerInvariant() & " '" & name & "', because it does not exist or you do not have permission.")
            End If
            Exec("DROP " & kind & " " & New Tok(TokKind.Quoted, name).Sqlite())
        Next
        Emit(New StatementResult)
    End Sub

    ' ALTER TABLE t ADD c type[, c type]; ALTER TABLE t DROP COLUMN c. Constraint changes are left out.
    Private Sub Alter(s As List(Of Tok))
        If Not s(1).IsWord("TABLE") Then Throw New TSqlException(102, "Incorrect syntax near 'ALTER'.")
        Dim table = s(2)
        If s.Count > 3 AndAlso s(3).IsWord("ADD") AndAlso Not s(4).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "DEFAULT") Then
            For Each c In SplitCommas(s, 4, s.Count)
                If c(0).IsWord("COLUMN") Then c.RemoveAt(0)
                Dim typeEnd = 2
                If typeEnd < c.Count AndAlso c(typeEnd).IsSym("(") Then typeEnd = CloseParen(c, typeEnd) + 1
                Dim decl = TypeText(c, 1, typeEnd)
                Dim sql = "ALTER TABLE " & table.Sqlite() & " ADD COLUMN " & c(0).Sqlite() & " " & decl
                If ColType.IsTextDecl(decl) Then sql &= " COLLATE TSQLCI"
                Dim rest As New List(Of Tok)
                For k = typeEnd To c.Count - 1
                    If c(k).IsWord("COLLATE") Then k += 1 Else rest.Add(c(k))
                Next
                sql &= " " & Join(rest)
                Exec(sql.Trim())
            Next
        ElseIf s.Count > 4 AndAlso s(3).IsWord("DROP") AndAlso s(4).IsWord("COLUMN") Then
            Exec(Join(s))
        Else
            ' Any other ALTER TABLE, such as adding or dropping a constraint, is only written to
            ' the error stream and still reported as done, unlike SQL Server, which applies it.
            Console.Error.WriteLine("SqlServer: left out: " & Join(s))
        End If
        Emit(New StatementResult)
    End Sub

    ' ---------------- catalogue ----------------

    Private Sub RefreshSysObjects()
        Exec("DELETE FROM temp.SYSOBJECTS")
        ' Only tables and views are listed; ids are sqlite_master rowids, and uid, parent_obj and
        ' crdate are fixed, unlike SQL Server, where sysobjects also holds constraints and
        ' procedures and gives each object its own owner, parent and creation time.
        Exec("INSERT INTO temp.SYSOBJECTS (name, id, xtype, uid, parent_obj, crdate, type) SELECT name, rowid, CASE type WHEN 'table' THEN 'U' ELSE 'V' END, 1, 0, " &
             "'2000-01-01 00:00:00', CASE type WHEN 'table' THEN 'U' ELSE 'V' END FROM main.sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite!_%' ESCAPE '!'")
    End Sub

    Private Sub RefreshColumns()
        Exec("DELETE FROM temp.INFORMATION_SCHEMA_COLUMNS")
        Dim names As New List(Of String)
        Using cmd As New SqliteCommand("SELECT name FROM main.sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite!_%' ESCAPE '!' ORDER BY name", Cnn)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    names.Add(r.GetString(0))
                End While
            End Using
        End Using
        Using ins As New SqliteCommand("INSERT INTO temp.INFORMATION_SCHEMA_COLUMNS VALUES (@CAT, 'dbo', @T, @C, @P, @D, @N, @TY, @L, @PR, @SC)", Cnn)
            For Each n In names
                Dim cols As New List(Of Object())
                Try
                    Using cmd As New SqliteCommand("PRAGMA table_info(" & New Tok(TokKind.Quoted, n).Sqlite() & ")", Cnn)
                        Using r = cmd.ExecuteReader()
                            While r.Read()
                                cols.Add({r("cid"), r("name"), r("type"), r("notnull"), r("dflt_value")})
                            End While
                        End Using
                    End Using
                Catch ex As SqliteException
                    Continue For
                End Try
                For Each c In cols
                    Dim decl = Convert.ToString(c(2))
                    Dim t = ColType.Parse(decl)
                    ins.Parameters.Clear()
                    ins.Parameters.AddWithValue("@CAT", Database)
                    ins.Parameters.AddWithValue("@T", n)
                    ins.Parameters.AddWithValue("@C", c(1))
                    ins.Parameters.AddWithValue("@P", Convert.ToInt64(c(0)) + 1)
                    ins.Parameters.AddWithValue("@D", c(4))
                    ins.Parameters.AddWithValue("@N", If(Convert.ToInt64(c(3)) = 0, "YES", "NO"))
                    ins.Parameters.AddWithValue("@TY", If(t.Kind = WireKind.NVarChar AndAlso t.BaseName = "", "sql_variant", t.BaseName))
                    ins.Parameters.AddWithValue("@L", If(t.Kind = WireKind.NVarChar, CObj(If(t.BaseName = "ntext", 1073741823, If(t.BaseName = "text", 2147483647, t.Size))), DBNull.Value))
                    Dim prec As Object = DBNull.Value, scale As Object = DBNull.Value
                    If t.Kind = WireKind.Dec Then prec = t.Precision : scale = t.Scale
                    If t.Kind = WireKind.Int Then prec = {3, 5, 0, 10, 0, 0, 0, 19}(t.Size - 1) : scale = 0
                    If t.Kind = WireKind.Float Then prec = If(t.Size = 4, 24, 53)
                    ins.Parameters.AddWithValue("@PR", prec)
                    ins.Parameters.AddWithValue("@SC", scale)
                    ins.ExecuteNonQuery()
                Next
            Next
        End Using
    End Sub
End Class
