' Jet/OleDb stand-in: System.Data.OleDb.OleDbCommand, running Jet SQL (? parameters by position, ucase) on SQLite through Mono.Data.Sqlite.
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A Jet SQL statement. Each ? takes the parameter in the same position, whatever its name;
    ''' ucase() is SQLite's upper(). Table and column names already match without regard to case
    ''' in SQLite.
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits Common.DbCommand

        Private _commandText As String = ""
        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            _commandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            _commandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(ByVal value As String)
                _commandText = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType is stored but never read, so every command runs as Jet SQL text, unlike
        ''' OleDb, where StoredProcedure and TableDirect change how CommandText is taken.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Common.DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As Common.DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Common.DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' The transaction always reads as Nothing and any value set is dropped, unlike OleDb,
        ''' which keeps the transaction it is given.
        ''' </summary>
        Protected Overrides Property DbTransaction As Common.DbTransaction
            Get
                Return Nothing
            End Get
            Set(ByVal value As Common.DbTransaction)
            End Set
        End Property

        ''' <summary>
        ''' Cancel does nothing here, unlike OleDb, which asks the provider to stop the running
        ''' command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Prepare does nothing here, unlike OleDb, which prepares the statement on the data source
        ''' and throws when the connection is not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return CreateParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As Mono.Data.Sqlite.SqliteCommand = ToSqlite("ExecuteNonQuery")
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As Mono.Data.Sqlite.SqliteCommand = ToSqlite("ExecuteScalar")
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' OleDbDataAdapter.Fill comes here, so INSERT, UPDATE and DELETE run through it as well:
        ''' they give a reader with no columns. The SQLite command is disposed once its reader
        ''' closes.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = ToSqlite("ExecuteReader")
            Try
                Return cmd.ExecuteReader(behavior)
            Finally
                cmd.Dispose()
            End Try
        End Function

        Private Function ToSqlite(ByVal caller As String) As Mono.Data.Sqlite.SqliteCommand
            If _connection Is Nothing Then
                Throw New InvalidOperationException(caller & ": Connection property has not been initialized.")
            End If
            Dim cn As Mono.Data.Sqlite.SqliteConnection = _connection.OpenSqlite(caller)
            Dim marks As Integer
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(JetToSqlite(_commandText, marks), cn)
            If _parameters.Count < marks Then
                cmd.Dispose()
                Throw New InvalidOperationException("No value given for one or more required parameters.")
            End If
            Dim values(marks - 1) As Object
            For i As Integer = 0 To marks - 1
                values(i) = If(_parameters(i).Value, DBNull.Value)
            Next
            Try
                TextToDates(cmd, values)
            Catch
                cmd.Dispose()
                Throw
            End Try
            For i As Integer = 0 To marks - 1
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@p" & (i + 1), values(i)))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' As Jet does, text bound to a date/time column (in an INSERT's column list, or as
        ''' column = ?) is stored as a date, read day first; text that is no date is refused.
        ''' </summary>
        Private Shared Sub TextToDates(ByVal cmd As Mono.Data.Sqlite.SqliteCommand, ByVal values() As Object)
            If Not values.Any(Function(v) TypeOf v Is String) Then Return
            Dim sql As String = cmd.CommandText
            Dim ic As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase
            Dim table As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sql, "^\s*(?:INSERT\s+INTO|UPDATE)\s+\[?(\w+)", ic)
            If Not table.Success Then Return
            Dim columns As New Dictionary(Of Integer, String)
            Dim ins As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sql, "^\s*INSERT\s+INTO\s+\[?\w+\]?\s*\(([^)]*)\)\s*VALUES\s*\(([^)]*)\)", ic)
            If ins.Success Then
                Dim names() As String = ins.Groups(1).Value.Split(","c)
                Dim marks() As String = ins.Groups(2).Value.Split(","c)
                For i As Integer = 0 To Math.Min(names.Length, marks.Length) - 1
                    Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(marks(i), "^\s*@p(\d+)\s*$")
                    If m.Success Then columns(CInt(m.Groups(1).Value)) = names(i).Trim().Trim("["c, "]"c)
                Next
            End If
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(sql, "\[?(\w+)\]?\s*=\s*@p(\d+)")
                columns(CInt(m.Groups(2).Value)) = m.Groups(1).Value
            Next
            Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using info As New Mono.Data.Sqlite.SqliteCommand("PRAGMA table_info(" & table.Groups(1).Value & ")", cmd.Connection)
                Using r As Mono.Data.Sqlite.SqliteDataReader = info.ExecuteReader()
                    While r.Read()
                        types(r.GetString(1)) = r.GetString(2)
                    End While
                End Using
            End Using
            For Each c As KeyValuePair(Of Integer, String) In columns
                Dim type As String = Nothing
                If TypeOf values(c.Key - 1) Is String AndAlso types.TryGetValue(c.Value, type) AndAlso type.StartsWith("DATE", StringComparison.OrdinalIgnoreCase) Then
                    Dim d As DateTime
                    If Not DateTime.TryParse(CStr(values(c.Key - 1)), New Globalization.CultureInfo("en-GB"), Globalization.DateTimeStyles.None, d) Then
                        Throw New InvalidOperationException("Data type mismatch in criteria expression.")
                    End If
                    values(c.Key - 1) = d
                End If
            Next
        End Sub

        ''' <summary>
        ''' Numbers the ? marks @p1, @p2, ... and turns ucase into upper, leaving quoted text and
        ''' [bracketed] names as they are.
        ''' </summary>
        Private Shared Function JetToSqlite(ByVal jet As String, ByRef marks As Integer) As String
            Dim sb As New Text.StringBuilder()
            Dim i As Integer = 0
            marks = 0
            While i < jet.Length
                Dim ch As Char = jet(i)
                If ch = "'"c OrElse ch = """"c OrElse ch = "["c Then
                    Dim j As Integer = jet.IndexOf(If(ch = "["c, "]"c, ch), i + 1)
                    If j < 0 Then j = jet.Length - 1
                    sb.Append(jet, i, j - i + 1)
                    i = j + 1
                ElseIf ch = "?"c Then
                    marks += 1
                    sb.Append("@p").Append(marks)
                    i += 1
                ElseIf Char.IsLetter(ch) OrElse ch = "_"c Then
                    Dim j As Integer = i
                    While j < jet.Length AndAlso (Char.IsLetterOrDigit(jet(j)) OrElse jet(j) = "_"c)
                        j += 1
                    End While
                    Dim word As String = jet.Substring(i, j - i)
                    ' Only ucase is renamed; any other Jet function or syntax, such as # date
                    ' literals, goes to SQLite unchanged, where Jet would understand it.
                    sb.Append(If(String.Equals(word, "ucase", StringComparison.OrdinalIgnoreCase), "upper", word))
                    i = j
                Else
                    sb.Append(ch)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function
    End Class

End Namespace
