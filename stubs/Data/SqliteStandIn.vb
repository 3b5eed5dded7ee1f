' Stand-in plumbing for System.Data.OleDb and System.Data.SqlClient: no SQL Server can be had here and
' Mono does not implement OLE DB, so the connections and commands hand every call on to SQLite through
' Mono.Data.Sqlite. The connection string's Data Source names the SQLite file. SQL Server's getdate()
' and CONVERT(varchar, x, 108) (the time of day hh:mi:ss) are rewritten; the rest of each statement
' stays as written.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data

    Friend MustInherit Class SqliteConnectionStandIn
        Friend ReadOnly Inner As New SqliteConnection()

        Public Property ConnectionString As String
            Get
                Return Inner.ConnectionString
            End Get
            Set(value As String)
                Inner.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Friend MustInherit Class SqliteCommandStandIn
        Friend ReadOnly Inner As New SqliteCommand()
        Public Property CommandText As String

        Protected Sub New(ByVal commandText As String, ByVal connection As SqliteConnectionStandIn)
            Me.CommandText = commandText
            Inner.Connection = connection.Inner
        End Sub

        ''' <summary>The inner command with the SQL Server forms turned into SQLite's.</summary>
        Friend Function Translated() As SqliteCommand
            Dim sql As String = Regex.Replace(CommandText, "getdate\(\)", "datetime('now','localtime')", RegexOptions.IgnoreCase)
            Inner.CommandText = Regex.Replace(sql, "CONVERT\(\s*varchar\s*,\s*([^,()]+?)\s*,\s*108\s*\)", "strftime('%H:%M:%S', $1)", RegexOptions.IgnoreCase)
            Return Inner
        End Function

        ''' <summary>
        ''' Runs work on the translated command, then drops its prepared statements: SQLite keeps the
        ''' file open after Close while any are left, where the real providers let it go.
        ''' </summary>
        Friend Function Run(Of T)(ByVal work As Func(Of SqliteCommand, T)) As T
            Try
                Return work(Translated())
            Finally
                Inner.CommandText = Nothing
            End Try
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(c) c.ExecuteNonQuery())
        End Function
    End Class

End Namespace
