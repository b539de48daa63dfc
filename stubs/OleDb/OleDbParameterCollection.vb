' Stands in for System.Data.OleDb.OleDbParameterCollection: the command's parameters in "?" order
' (see OleDbConnection.vb). Names are kept but never used for binding.
Namespace Global.System.Data.OleDb

    Public Class OleDbParameterCollection

        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, 0, Nothing))
        End Function

        Public Function Add(ByVal parameter As OleDbParameter) As OleDbParameter
            Items.Add(parameter)
            Return parameter
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName) With {.Value = value})
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub

    End Class

End Namespace
