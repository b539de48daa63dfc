Partial Module Globales
    ''' <summary>
    ''' Gives the icon shown for a file in the download lists and properties.
    ''' </summary>
    Public Class clsIcon
        ''' <summary>
        ''' The icon associated with the file; when the file does not exist (yet) or has none, the
        ''' generic application icon.
        ''' </summary>
        Public Function GetDefaultIcon(ByVal fileName As String) As Icon
            Try
                If fileName <> "" AndAlso IO.File.Exists(fileName) Then
                    Dim ico As Icon = Icon.ExtractAssociatedIcon(fileName)
                    If ico IsNot Nothing Then Return ico
                End If
            Catch ex As Exception
            End Try
            Return SystemIcons.Application
        End Function
    End Class
End Module
