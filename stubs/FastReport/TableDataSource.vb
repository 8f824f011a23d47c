' Stand-in for FastReport's table data sources (FastReport.Data): the tables a report's dictionary reads through its data connection, here the Jet stand-in's SQLite file.
Imports System.Xml
Imports Mono.Data.Sqlite

Namespace FastReport.Data

    ''' <summary>
    ''' One TableDataSource of an .FRX dictionary: every row of its table, read once when the report
    ''' is prepared, and the row its fields show now.
    ''' </summary>
    Public Class TableDataSource
        Public ReadOnly Property Name As String
        Public ReadOnly Property Table As DataTable
        Friend Property Current As DataRow

        Friend Sub New(ByVal name As String, ByVal table As DataTable)
            Me.Name = name
            Me.Table = table
            If table.Rows.Count > 0 Then Current = table.Rows(0)
        End Sub

        ''' <summary>The column's value in the current row: Nothing for no row or NULL.</summary>
        Friend Function Value(ByVal column As String) As Object
            If Not Table.Columns.Contains(column) Then
                Throw New Exception("Column " & Name & "." & column & " not found")
            End If
            If Current Is Nothing OrElse IsDBNull(Current(column)) Then Return Nothing
            Return Current(column)
        End Function

        ''' <summary>
        ''' Reads every TableDataSource under the report's Dictionary through the connection it sits
        ''' in, keyed by its Alias (else its Name) without regard to case.
        ''' </summary>
        Friend Shared Function LoadAll(ByVal report As XmlElement) As Dictionary(Of String, TableDataSource)
            Dim sources As New Dictionary(Of String, TableDataSource)(StringComparer.OrdinalIgnoreCase)
            For Each node As XmlNode In report.SelectNodes("Dictionary//TableDataSource")
                Dim ds As XmlElement = CType(node, XmlElement)
                Dim conn As XmlNode = ds.ParentNode
                Do While conn IsNot Nothing AndAlso TypeOf conn Is XmlElement AndAlso Not CType(conn, XmlElement).HasAttribute("ConnectionString")
                    conn = conn.ParentNode
                Loop
                If conn Is Nothing OrElse Not TypeOf conn Is XmlElement Then
                    Throw New Exception("Data source " & ds.GetAttribute("Name") & " has no connection")
                End If
                Dim tableName As String = ds.GetAttribute("TableName")
                If tableName = "" Then tableName = ds.GetAttribute("Name")
                Dim aliasName As String = ds.GetAttribute("Alias")
                If aliasName = "" Then aliasName = ds.GetAttribute("Name")

                Dim table As New DataTable(tableName)
                Using cn As New SqliteConnection(SqliteConnectionString(CType(conn, XmlElement).GetAttribute("ConnectionString")))
                    Dim da As New SqliteDataAdapter("SELECT * FROM [" & tableName & "]", cn)
                    da.Fill(table)
                End Using
                sources(aliasName) = New TableDataSource(aliasName, table)
            Next
            Return sources
        End Function

        ''' <summary>
        ''' The Jet connection string's Data Source, a drive path such as c:\EMSTEMP\EMS_MAIN.mdb,
        ''' stands for EMSTEMP/EMS_MAIN.MDB beside the program; each part is matched to what is on
        ''' disk without regard to case. A file that is not there fails as opening it fails.
        ''' </summary>
        Private Shared Function SqliteConnectionString(ByVal jet As String) As String
            Dim b As New System.Data.Common.DbConnectionStringBuilder
            b.ConnectionString = jet
            Dim path As String = CStr(b("Data Source"))
            If path.Length >= 2 AndAlso path(1) = ":"c Then
                Dim full As String = Application.StartupPath
                For Each part As String In path.Substring(2).Split(New Char() {"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim found As String = IO.Path.Combine(full, part)
                    If IO.Directory.Exists(full) Then
                        For Each entry As String In IO.Directory.GetFileSystemEntries(full)
                            If String.Equals(IO.Path.GetFileName(entry), part, StringComparison.OrdinalIgnoreCase) Then found = entry
                        Next
                    End If
                    full = found
                Next
                path = full
            End If
            Dim s As New SqliteConnectionStringBuilder
            s.DataSource = path
            s.FailIfMissing = True
            Return s.ConnectionString
        End Function
    End Class
End Namespace
