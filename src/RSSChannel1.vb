''' <summary>
''' The program's own record of one RSS channel, as modRSS fills it from a downloaded feed or from
''' the RSSFeeds table. Items holds its RssItem1 records in a 1-based Collection.
''' </summary>
Public Class RSSChannel1
    Public Property Address As String
    Public Property Categories As String
    Public Property Cloud As String
    Public Property Copyright As String
    Public Property Description As String
    Public Property Docs As String
    Public Property DownloadEnclosures As Boolean
    Public Property ImageUrl As String
    Public Property Items As New Collection
    Public Property Language As String
    Public Property LastBuildDate As String
    Public Property Link As String
    Public Property Live As Boolean
    Public Property Password As String
    Public Property PubDate As String
    Public Property rating As String
    Public Property ScheduleEnclosures As String
    Public Property Skipdays As String
    Public Property SkipHours As String
    Public Property TextInput As String
    Public Property TimeToLive As Integer
    Public Property Title As String
    Public Property Type As Integer
    Public Property Username As String
    Public Property Webmaster As String
End Class
