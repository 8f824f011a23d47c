' Jet/OleDb stand-in: System.Data.OleDb.OleDbDataAdapter, filling DataSets through the stand-in OleDbCommand (Fill also runs INSERT, UPDATE and DELETE).
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Fill is DbDataAdapter's own: it opens a closed connection, runs SelectCommand, adds a table
    ''' for each result with columns, and closes the connection again.
    ''' </summary>
    Public NotInheritable Class OleDbDataAdapter
        Inherits Common.DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
    End Class

End Namespace
