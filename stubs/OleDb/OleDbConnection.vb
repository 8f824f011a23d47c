' Jet/OleDb stand-in: System.Data.OleDb.OleDbConnection, opening the Jet file named by Data Source as a SQLite database through Mono.Data.Sqlite.
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A connection to the Jet database named by the connection string's Data Source. A drive
    ''' path such as c:\EMSTEMP\EMS_MAIN.mdb stands for the folder EMSTEMP beside the program; the
    ''' file is a SQLite database. A file that holds no tables yet first gets the schema script of
    ''' the same name with the extension .sql from its own folder.
    ''' </summary>
    Public NotInheritable Class OleDbConnection
        Inherits Common.DbConnection

        Private _connectionString As String = ""
        Private _sqlite As Mono.Data.Sqlite.SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim b As New Common.DbConnectionStringBuilder()
                b.ConnectionString = _connectionString
                Dim v As Object = Nothing
                If b.TryGetValue("Data Source", v) Then Return CStr(v)
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(_sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If _sqlite IsNot Nothing Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim file As String = JetFile(DataSource)
            If Not IO.File.Exists(file) Then
                Throw New IO.FileNotFoundException("Could not find file '" & file & "'.", file)
            End If
            Dim cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            cn.Open()
            Using cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
                cmd.CommandText = "SELECT COUNT(*) FROM sqlite_master WHERE type='table'"
                If CLng(cmd.ExecuteScalar()) = 0 Then
                    Dim script As String = OnDisk(IO.Path.GetDirectoryName(file), IO.Path.GetFileNameWithoutExtension(file) & ".sql")
                    If IO.File.Exists(script) Then
                        cmd.CommandText = IO.File.ReadAllText(script)
                        cmd.ExecuteNonQuery()
                    End If
                End If
            End Using
            _sqlite = cn
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If _sqlite Is Nothing Then Return
            _sqlite.Dispose()
            _sqlite = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            Throw New NotSupportedException()
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return CreateCommand()
        End Function

        ''' <summary>The open SQLite connection; commands need the connection open, as with Jet.</summary>
        Friend Function OpenSqlite(ByVal caller As String) As Mono.Data.Sqlite.SqliteConnection
            If _sqlite Is Nothing Then
                Throw New InvalidOperationException(caller & " requires an open and available Connection. The connection's current state is closed.")
            End If
            Return _sqlite
        End Function

        ''' <summary>
        ''' X:\A\B is the path A\B beside the program; each part is matched on disk without regard
        ''' to case. Other paths are taken as they stand.
        ''' </summary>
        Friend Shared Function JetFile(ByVal source As String) As String
            Dim p As String = source.Trim().Trim(""""c)
            If p.Length < 2 OrElse p(1) <> ":"c Then Return p
            Dim path As String = ProgramFolder()
            For Each part As String In p.Substring(2).Split(New Char() {"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
                path = OnDisk(path, part)
            Next
            Return path
        End Function

        Private Shared Function ProgramFolder() As String
            Dim entry As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If entry Is Nothing Then Return AppDomain.CurrentDomain.BaseDirectory
            Return IO.Path.GetDirectoryName(entry.Location)
        End Function

        Private Shared Function OnDisk(ByVal folder As String, ByVal name As String) As String
            If IO.Directory.Exists(folder) Then
                For Each entry As String In IO.Directory.GetFileSystemEntries(folder)
                    If String.Equals(IO.Path.GetFileName(entry), name, StringComparison.OrdinalIgnoreCase) Then Return entry
                Next
            End If
            Return IO.Path.Combine(folder, name)
        End Function
    End Class

End Namespace
