' Stands in for System.Data.OleDb.OleDbConnection (Jet/Access through OLE DB), which Mono cannot provide.
' Opens the same database as an SQLite file through Mono.Data.Sqlite: |DataDirectory| becomes the
' AppDomain's DataDirectory (else the program's folder), "\" becomes "/", the journal is WAL, and a missing
' database is created from the schema script beside the program (its file name with ".sql").
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private Shared ReadOnly CreateLock As New Object
        Private _inner As SqliteConnection

        ''' <summary>
        ''' The string is not parsed when set, only at Open, whereas the real class parses it on
        ''' assignment and throws there if it is malformed.
        ''' </summary>
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return _inner
            End Get
        End Property

        Public Sub Open()
            If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
            Dim path As String = DatabasePath(ConnectionString)
            SyncLock CreateLock
                If Not File.Exists(path) Then CreateDatabase(path)
            End SyncLock
            _inner = New SqliteConnection("Data Source=" & path & ";Journal Mode=WAL")
            _inner.Open()
        End Sub

        Public Sub Close()
            If _inner IsNot Nothing Then
                _inner.Close()
                _inner = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Private Shared ReadOnly Property ProgramFolder As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Private Shared Function DatabasePath(ByVal connectionString As String) As String
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            ' Only Data Source is read, and Provider and every other keyword are ignored, whereas
            ' the real class refuses a connection string without a Provider.
            Dim source As String = CStr(builder("Data Source"))
            Dim dataDirectory As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
            If String.IsNullOrEmpty(dataDirectory) Then dataDirectory = ProgramFolder
            Return source.Replace("|DataDirectory|", dataDirectory).Replace("\"c, "/"c)
        End Function

        Private Shared Sub CreateDatabase(ByVal path As String)
            Dim script As String = File.ReadAllText(IO.Path.Combine(ProgramFolder, IO.Path.GetFileNameWithoutExtension(path) & ".sql"))
            Try
                Using connection As New SqliteConnection("Data Source=" & path & ";Journal Mode=WAL")
                    connection.Open()
                    Using command As SqliteCommand = connection.CreateCommand()
                        command.CommandText = script
                        command.ExecuteNonQuery()
                    End Using
                End Using
            Catch
                File.Delete(path)
                Throw
            End Try
        End Sub

    End Class

End Namespace
