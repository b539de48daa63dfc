''' <summary>
''' The program's own record of one RSS item, as stored in the RSSItems table. read holds "T" or "F".
''' </summary>
Public Class RssItem1
    Public Property Author As String
    Public Property Category As String
    Public Property Checked As Boolean
    Public Property Comment As String
    Public Property DateAdded As String
    Public Property Description As String
    Public Property GUID As String
    Public Property PubDate As String
    Public Property read As String
    Public Property Source As String
    Public Property Title As String
    Public Property URL As String
End Class
