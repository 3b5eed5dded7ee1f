' Stand-in for System.Data.OleDb (Mono throws "OleDb is not implemented"): hands on to SQLite, see
' SqliteStandIn.vb. As in OLE DB, the "?" markers take the parameters by position; names are ignored.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Inherits SqliteConnectionStandIn

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub
    End Class

    Friend Class OleDbCommand
        Inherits SqliteCommandStandIn

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            MyBase.New(commandText, connection)
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property
    End Class

    Friend Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal connection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, connection))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return SelectCommand.Run(Function(c) New SqliteDataAdapter(c).Fill(dataSet, srcTable))
        End Function
    End Class

End Namespace
