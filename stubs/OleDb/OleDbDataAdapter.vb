' Stands in for System.Data.OleDb.OleDbDataAdapter, for the FeedTypes table adapter: fills a DataTable
' from the select command and writes its changes back with the insert, update and delete commands,
' through Mono.Data.Sqlite's adapter (see OleDbConnection.vb). A closed connection is opened for the
' call and closed again.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return WithOpenConnection(SelectCommand.Connection,
                Function()
                    Using adapter As New SqliteDataAdapter(SelectCommand.CreateSqliteCommand())
                        Return adapter.Fill(dataTable)
                    End Using
                End Function)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return WithOpenConnection(UpdateCommand.Connection,
                Function()
                    Using adapter As New SqliteDataAdapter()
                        adapter.InsertCommand = InsertCommand.CreateSqliteCommand()
                        adapter.UpdateCommand = UpdateCommand.CreateSqliteCommand()
                        adapter.DeleteCommand = DeleteCommand.CreateSqliteCommand()
                        Return adapter.Update(dataTable)
                    End Using
                End Function)
        End Function

        Private Shared Function WithOpenConnection(ByVal connection As OleDbConnection, ByVal work As Func(Of Integer)) As Integer
            Dim wasClosed As Boolean = connection.State = ConnectionState.Closed
            If wasClosed Then connection.Open()
            Try
                Return work()
            Finally
                If wasClosed Then connection.Close()
            End Try
        End Function

    End Class

End Namespace
