' Stand-in for System.Data.SqlClient (no SQL Server can be had here): hands on to SQLite, see
' SqliteStandIn.vb. Parameters bind by name (@1, @IDCorp), as in SQL Server.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Friend Class SqlConnection
        Inherits SqliteConnectionStandIn

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub
    End Class

    Friend Class SqlParameter
        Friend ReadOnly Inner As SqliteParameter

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Inner = New SqliteParameter(parameterName, value)
        End Sub
    End Class

    Friend Class SqlParameterCollection
        Private ReadOnly inner As SqliteParameterCollection

        Friend Sub New(ByVal inner As SqliteParameterCollection)
            Me.inner = inner
        End Sub

        Public Sub Add(ByVal parameter As SqlParameter)
            inner.Add(parameter.Inner)
        End Sub

        ''' <summary>
        ''' AddWithValue and Add return nothing in this stub, unlike SqlClient, where both return
        ''' the added SqlParameter.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            inner.AddWithValue(parameterName, value)
        End Sub
    End Class

    Friend Class SqlCommand
        Inherits SqliteCommandStandIn

        Public ReadOnly Property Parameters As SqlParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As SqlConnection)
            MyBase.New(commandText, connection)
            Parameters = New SqlParameterCollection(Inner.Parameters)
        End Sub
    End Class

End Namespace
