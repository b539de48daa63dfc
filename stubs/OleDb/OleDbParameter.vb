' Stands in for System.Data.OleDb.OleDbParameter: a value bound by position to a "?" of the command
' (see OleDbConnection.vb). SourceColumn and SourceVersion serve the table adapter's Update.
Namespace Global.System.Data.OleDb

    Public Class OleDbParameter

        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Friend Property HasType As Boolean

        ''' <summary>
        ''' The size argument is ignored here, while the real class keeps it as Size.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.ParameterName = name
            Me.OleDbType = type
            Me.HasType = True
            Me.SourceColumn = sourceColumn
        End Sub

        Friend Sub New(ByVal name As String)
            Me.ParameterName = name
        End Sub

        Friend ReadOnly Property DbType As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.Integer : Return DbType.Int32
                    Case Else : Return DbType.String
                End Select
            End Get
        End Property

    End Class

End Namespace
