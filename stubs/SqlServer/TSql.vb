' SQL Server stand-in: reads T-SQL text (tokens, statements, IF/BEGIN/END) and writes the SQLite text that does the same.

Friend Enum TokKind
    Word
    Quoted
    Str
    Num
    Param
    Sym
End Enum

Friend Class Tok
    Public Kind As TokKind
    Public Text As String

    Public Sub New(kind As TokKind, text As String)
        Me.Kind = kind
        Me.Text = text
    End Sub

    Public Function IsWord(ParamArray words() As String) As Boolean
        If Kind <> TokKind.Word Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public Function IsSym(s As String) As Boolean
        Return Kind = TokKind.Sym AndAlso Text = s
    End Function

    ' A table or column name, whatever its quoting.
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.Quoted
        End Get
    End Property

    Public Function Sqlite() As String
        Select Case Kind
            Case TokKind.Quoted : Return """" & Text.Replace("""", """""") & """"
            Case TokKind.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case Else : Return Text
        End Select
    End Function
End Class

Friend Module TSql
    Private ReadOnly StatementWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "IF", "ELSE", "BEGIN", "END",
        "SET", "USE", "DECLARE", "PRINT", "EXEC", "EXECUTE", "TRUNCATE", "COMMIT", "ROLLBACK", "GO"}

    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i = 0
        Dim n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf(0) : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim text = ReadQuoted(sql, i, "'"c)
                If i > n Then Throw New TSqlException(105, "Unclosed quotation mark after the character string '" & text & "'.")
                toks.Add(New Tok(TokKind.Str, text))
            ElseIf c = "["c OrElse c = """"c Then
                ' An unclosed bracketed or double-quoted name is not reported here, since
                ' ReadQuoted just stops at the end of the text; SQL Server raises an unclosed
                ' quotation mark error instead.
                toks.Add(New Tok(TokKind.Quoted, ReadQuoted(sql, i, If(c = "["c, "]"c, """"c))))
            ElseIf c = "@"c Then
                Dim s = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c)
                    i += 1
                End While
                toks.Add(New Tok(TokKind.Param, sql.Substring(s, i - s).ToUpperInvariant()))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                toks.Add(New Tok(TokKind.Num, sql.Substring(s, i - s)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c OrElse sql(i) = "@"c)
                    i += 1
                End While
                toks.Add(New Tok(TokKind.Word, sql.Substring(s, i - s)))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" Then
                    toks.Add(New Tok(TokKind.Sym, two)) : i += 2
                Else
                    toks.Add(New Tok(TokKind.Sym, c.ToString())) : i += 1
                End If
            End If
        End While
        Return toks
    End Function

    ' Splits a batch into statements: at ';' and where a statement keyword begins a new one. BEGIN,
    ' END and ELSE of a block stand as statements of their own.
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        Dim caseDepth = 0
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.IsSym("(") Then depth += 1
            If t.IsSym(")") Then depth -= 1
            If t.IsSym(";") AndAlso depth = 0 Then
                If cur.Count > 0 Then res.Add(cur)
                cur = New List(Of Tok)
                Continue For
            End If
            If t.IsWord("CASE") Then caseDepth += 1
            Dim caseEnd = t.IsWord("END") AndAlso caseDepth > 0
            If caseEnd Then caseDepth -= 1
            Dim free = depth = 0 AndAlso caseDepth = 0 AndAlso Not caseEnd
            If free AndAlso cur.Count > 0 AndAlso t.Kind = TokKind.Word AndAlso StatementWords.Contains(t.Text) Then
                Dim first = cur(0)
                Dim prev = cur(cur.Count - 1)
                Dim starts As Boolean
                If t.IsWord("SELECT") Then
                    starts = Not (first.IsWord("CREATE", "ALTER") OrElse prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT") OrElse
                                  (first.IsWord("INSERT") AndAlso Not cur.Any(Function(x) x.IsWord("VALUES"))))
                ElseIf t.IsWord("SET") Then
                    starts = Not first.IsWord("UPDATE")
                ElseIf t.IsWord("DELETE", "UPDATE", "INSERT") Then
                    starts = Not prev.IsWord("ON", "INSTEAD", "FOR", "AFTER")
                Else
                    starts = True
                End If
                If starts Then
                    res.Add(cur)
                    cur = New List(Of Tok)
                End If
            End If
            cur.Add(t)
            If free AndAlso cur.Count = 1 AndAlso (t.IsWord("ELSE", "END") OrElse (t.IsWord("BEGIN") AndAlso Not IsTranWord(toks, i + 1))) Then
                res.Add(cur)
                cur = New List(Of Tok)
            End If
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    Private Function IsTranWord(toks As List(Of Tok), i As Integer) As Boolean
        Return i < toks.Count AndAlso toks(i).IsWord("TRAN", "TRANSACTION")
    End Function

    ' Index of the token that closes the parenthesis opened at open.
    Public Function CloseParen(toks As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For i = open To toks.Count - 1
            If toks(i).IsSym("(") Then d += 1
            If toks(i).IsSym(")") Then
                d -= 1
                If d = 0 Then Return i
            End If
        Next
        Throw New TSqlException(102, "Incorrect syntax near '('.")
    End Function

    ' Splits toks(from..upto-1) at commas outside parentheses.
    Public Function SplitCommas(toks As List(Of Tok), from As Integer, upto As Integer) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim d = 0
        For i = from To upto - 1
            Dim t = toks(i)
            If t.IsSym("(") Then d += 1
            If t.IsSym(")") Then d -= 1
            If d = 0 AndAlso t.IsSym(",") Then
                res.Add(cur) : cur = New List(Of Tok)
            Else
                cur.Add(t)
            End If
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    ' The expression rewrite every statement gets: dbo. dropped, the catalogue views, N'' strings,
    ' ISNULL, GETDATE, CAST/CONVERT, TOP n.
    Public Function Rewrite(toks As List(Of Tok)) As List(Of Tok)
        Dim src As New List(Of Tok)
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.IsName AndAlso String.Equals(t.Text, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 2 < toks.Count AndAlso toks(i + 1).IsSym(".") AndAlso toks(i + 2).IsName Then
                i += 1
                Continue For
            End If
            If t.IsWord("INFORMATION_SCHEMA") AndAlso i + 2 < toks.Count AndAlso toks(i + 1).IsSym(".") AndAlso toks(i + 2).IsName AndAlso
               String.Equals(toks(i + 2).Text, "COLUMNS", StringComparison.OrdinalIgnoreCase) Then
                src.Add(New Tok(TokKind.Word, "INFORMATION_SCHEMA_COLUMNS"))
                i += 2
                Continue For
            End If
            src.Add(t)
        Next
        Dim out As New List(Of Tok)
        Dim limits As New Stack(Of KeyValuePair(Of Integer, String))
        Dim depth = 0
        Dim i2 = 0
        While i2 < src.Count
            Dim t = src(i2)
            If t.IsSym("(") Then depth += 1
            If t.IsSym(")") Then
                If limits.Count > 0 AndAlso limits.Peek().Key = depth Then
                    out.Add(New Tok(TokKind.Word, "LIMIT")) : out.Add(New Tok(TokKind.Num, limits.Pop().Value))
                End If
                depth -= 1
            End If
            If t.IsWord("ISNULL") AndAlso i2 + 1 < src.Count AndAlso src(i2 + 1).IsSym("(") Then
                out.Add(New Tok(TokKind.Word, "IFNULL"))
            ElseIf t.IsWord("GETDATE") AndAlso i2 + 2 < src.Count AndAlso src(i2 + 1).IsSym("(") AndAlso src(i2 + 2).IsSym(")") Then
                out.AddRange(Tokenize("datetime('now','localtime')"))
                i2 += 2
            ElseIf t.IsWord("CAST") AndAlso i2 + 1 < src.Count AndAlso src(i2 + 1).IsSym("(") Then
                Dim cl = CloseParen(src, i2 + 1)
                Dim asAt = -1
                Dim d = 0
                For k = i2 + 2 To cl - 1
                    If src(k).IsSym("(") Then d += 1
                    If src(k).IsSym(")") Then d -= 1
                    If d = 0 AndAlso src(k).IsWord("AS") Then asAt = k
                Next
                If asAt < 0 Then Throw New TSqlException(102, "Incorrect syntax near 'CAST'.")
                out.AddRange(ConvertCall(Rewrite(src.GetRange(i2 + 2, asAt - i2 - 2)), TypeText(src, asAt + 1, cl)))
                i2 = cl
            ElseIf t.IsWord("CONVERT") AndAlso i2 + 1 < src.Count AndAlso src(i2 + 1).IsSym("(") Then
                Dim cl = CloseParen(src, i2 + 1)
                Dim args = SplitCommas(src, i2 + 2, cl)
                If args.Count < 2 Then Throw New TSqlException(102, "Incorrect syntax near 'CONVERT'.")
                out.AddRange(ConvertCall(Rewrite(args(1)), TypeText(args(0), 0, args(0).Count)))
                i2 = cl
            ElseIf t.IsWord("TOP") AndAlso out.Count > 0 AndAlso out(out.Count - 1).IsWord("SELECT", "DISTINCT", "ALL") Then
                Dim n As String
                If src(i2 + 1).IsSym("(") Then
                    n = src(i2 + 2).Text : i2 += 3
                Else
                    n = src(i2 + 1).Text : i2 += 1
                End If
                limits.Push(New KeyValuePair(Of Integer, String)(depth, n))
            Else
                out.Add(t)
            End If
            i2 += 1
        End While
        While limits.Count > 0
            out.Add(New Tok(TokKind.Word, "LIMIT")) : out.Add(New Tok(TokKind.Num, limits.Pop().Value))
        End While
        Return out
    End Function

    ' The text quoted from sql(i) up to its closing mark, a doubled mark standing for one; i ends past the close (past the end when there is none).
    Private Function ReadQuoted(sql As String, ByRef i As Integer, close As Char) As String
        Dim sb As New StringBuilder
        i += 1
        While i < sql.Length
            If sql(i) <> close Then
                sb.Append(sql(i)) : i += 1
            ElseIf i + 1 < sql.Length AndAlso sql(i + 1) = close Then
                sb.Append(close) : i += 2
            Else
                Exit While
            End If
        End While
        i += 1
        Return sb.ToString()
    End Function

    Friend Function ConvertCall(expr As List(Of Tok), typ As String) As List(Of Tok)
        Dim r As New List(Of Tok) From {New Tok(TokKind.Word, "TSQL_CV"), New Tok(TokKind.Sym, "(")}
        r.AddRange(expr)
        r.Add(New Tok(TokKind.Sym, ","))
        r.Add(New Tok(TokKind.Str, typ))
        r.Add(New Tok(TokKind.Sym, ")"))
        Return r
    End Function

    ' The SQL Server type written in toks(from..upto-1), as "nvarchar(50)", "decimal(18,2)", "int".
    Public Function TypeText(toks As List(Of Tok), from As Integer, upto As Integer) As String
        Dim sb As New StringBuilder
        For k = from To upto - 1
            Dim t = toks(k)
            If t.IsWord("max") Then
                sb.Append("-1")
            ElseIf t.IsName Then
                sb.Append(t.Text.ToLowerInvariant())
            Else
                sb.Append(t.Text)
            End If
        Next
        Dim s = sb.ToString()
        If s = "decimal" OrElse s = "numeric" Then s &= "(18,0)"
        Return s
    End Function

    Public Function Join(toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder
        For Each t In toks
            If sb.Length > 0 Then sb.Append(" "c)
            sb.Append(t.Sqlite())
        Next
        Return sb.ToString()
    End Function
End Module

' A T-SQL statement error with its SQL Server error number.
Friend Class TSqlException
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class
