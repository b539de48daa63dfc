''' <summary>
''' Holds a web site's title and URL as two public fields.
''' </summary>
Public Class AddWebSite
    Public siteTitle As String
    Public sUrl As String
End Class
