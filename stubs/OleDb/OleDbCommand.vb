' Stands in for System.Data.OleDb.OleDbCommand: runs the program's Access SQL on SQLite through
' Mono.Data.Sqlite (see OleDbConnection.vb). Parameters bind by position, whatever their names, and the
' Access-only shapes are rewritten when the command runs: "DELETE * FROM", "SELECT @@IDENTITY" and
' "SET Table.column =" in an UPDATE.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = CreateSqliteCommand()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using command As SqliteCommand = CreateSqliteCommand()
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim command As SqliteCommand = CreateSqliteCommand()
            Return New OleDbDataReader(command, command.ExecuteReader())
        End Function

        ' Holds nothing between runs, so the program may go on using a disposed command.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Friend Function CreateSqliteCommand() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command needs an open connection.")
            End If
            Dim command As New SqliteCommand(Translate(CommandText), Connection.Inner)
            For Each parameter As OleDbParameter In Parameters.Items
                ' Left unnamed, so that it binds by position (the program may give every one the same name).
                Dim bound As New SqliteParameter()
                If parameter.HasType Then bound.DbType = parameter.DbType
                bound.Value = If(parameter.Value, DBNull.Value)
                bound.SourceColumn = parameter.SourceColumn
                bound.SourceVersion = parameter.SourceVersion
                command.Parameters.Add(bound)
            Next
            Return command
        End Function

        Friend Shared Function Translate(ByVal sql As String) As String
            sql = Regex.Replace(sql, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bSELECT\s+@@IDENTITY\b", "SELECT last_insert_rowid()", RegexOptions.IgnoreCase)
            If Regex.IsMatch(sql, "^\s*UPDATE\b", RegexOptions.IgnoreCase) Then
                ' Only the SET list loses its table prefixes; the WHERE clause keeps them.
                sql = Regex.Replace(sql, "(\bSET\b)(.*?)(\bWHERE\b|$)",
                                    Function(m) m.Groups(1).Value & Regex.Replace(m.Groups(2).Value, "\[?\w+\]?\.(?=\[?\w+\]?\s*=)", "") & m.Groups(3).Value,
                                    RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            End If
            Return sql
        End Function

    End Class

End Namespace
