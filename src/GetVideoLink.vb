' Recognizes Google Video and YouTube page URLs and turns such a page into a VideoFileInfo with a
' download link, title, description and suggested file name. GetVideo picks a branch from the URL
' text. Each branch downloads HTML with WebClient and pulls values out with regular expressions.
' The Google branch makes two requests: FindGvp finds a link inside the page, then
' FindDirectLinkFromGvp reads key:value lines from that link. Failures end in an empty
' VideoFileInfo, not an exception.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Web

Public Class GetVideoLink
#Region " Internal "
    Public Structure VideoFileInfo
        Public Url As String
        Public Title As String
        Public Description As String
        ''' <summary>
        ''' Parsed with CInt from the Google data's 'duration:' line; the YouTube branch leaves it
        ''' 0.
        ''' </summary>
        Public Duration As Integer
        Public Type As VideoType
        Public SuggestedFilename As String
    End Structure

    ''' <summary>
    ''' Google is the first member, so a default VideoFileInfo returned on failure also reports Type
    ''' Google.
    ''' </summary>
    Public Enum VideoType
        Google
        YouTube
    End Enum

    ''' <summary>
    ''' The tests here are case-sensitive, while GetVideo lowercases the URL first.
    ''' </summary>
    Public Shared Function IsVideo(ByVal sUrl As String) As Boolean
        If sUrl.Contains("video.google.com/videoplay?docid=") Then
            Return True
        ElseIf sUrl.Contains("youtube.com") Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Strips the nine characters Windows forbids in file names; for example "A/B: C?" becomes "AB
    ''' C".
    ''' </summary>
    Public Shared Function MakeFileNameValid(ByVal sFile As String) As String
        Dim sQuote As String = ControlChars.Quote
        Return sFile.Replace(":", "").Replace("*", "").Replace("/", "").Replace("\", "").Replace("?", "").Replace("<", "").Replace(">", "").Replace("|", "").Replace(sQuote, "")
    End Function

#End Region

#Region " OLD Google "
    Private Function FindGvp(ByVal Url As String) As String
        Dim stream As Stream = Nothing
        Dim reader As StreamReader = Nothing
        Try
            Dim WebC As New WebClient
            Dim sQuote As String = ControlChars.Quote
            stream = WebC.OpenRead(Url)
            reader = New StreamReader(stream, System.Text.Encoding.UTF8, False)
            Dim sHtml As String = reader.ReadToEnd
            sHtml = HttpUtility.HtmlDecode(sHtml)
            ' Keeps the text from onDownloadClick to the last quote-comma-quote-slash on the same
            ' line, since . does not cross line breaks; without such a line the match and the
            ' result are empty.
            sHtml = Regex.Match(sHtml, "\bonDownloadClick\b.*\b" & sQuote & "," & sQuote & "/\b").ToString
            sHtml = Regex.Match(sHtml, "(?<Protocol>\w+):\/\/(?<Domain>[\w.]+\/?)\S*").ToString
            sHtml = sHtml.Replace(sQuote, "").Replace(",/", "")
            Return sHtml
        Catch ex As Exception
            Return String.Empty
        Finally
            If Not reader Is Nothing Then
                reader.Close()
            End If
            If Not stream Is Nothing Then
                stream.Close()
            End If
        End Try
    End Function

    Private Function FindDirectLinkFromGvp(ByVal Url As String) As VideoFileInfo
        Dim stream As Stream = Nothing
        Dim reader As StreamReader = Nothing
        Try
            Dim WebC As New WebClient
            stream = WebC.OpenRead(Url)
            reader = New StreamReader(stream, System.Text.Encoding.UTF8, False)
            Dim sHtml As String = reader.ReadToEnd
            Dim lvMovieClip As New GetVideoLink.VideoFileInfo
            With lvMovieClip
                ' Each lookbehind anchors on a 'key:' prefix and .* takes the rest of that line,
                ' so one pair per line is expected and the first occurrence of a key wins.
                .Title = Regex.Match(sHtml, "\b(?<=title:).*").ToString
                .Url = Regex.Match(sHtml, "(?<=\burl:)\b.*").ToString
                .Description = Regex.Match(sHtml, "(?<=\bdescription:)\b.*").ToString
                ' A missing or non-numeric duration makes CInt throw, discarding the fields
                ' already parsed.
                .Duration = CInt(Regex.Match(sHtml, "\b(?<=duration:).*").ToString)
                .Type = GetVideoLink.VideoType.Google
                .SuggestedFilename = GetVideoLink.MakeFileNameValid(.Title) & ".avi"
            End With
            Return lvMovieClip
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return (New GetVideoLink.VideoFileInfo)
        Finally
            If Not reader Is Nothing Then
                reader.Close()
            End If
            If Not stream Is Nothing Then
                stream.Close()
            End If
        End Try
    End Function

    Private Function FindDirectLinkFromUrl(ByVal sUrl As String) As String
        Try
            Return (Me.FindDirectLinkFromGvp(Me.FindGvp(sUrl)).Url)
        Catch ex As Exception
            Return (String.Empty)
        End Try
    End Function

#End Region

#Region " YouTube "
    Private Function FindYouTubeFlv(ByVal Url As String) As VideoFileInfo

        Dim stream As Stream = Nothing
        Dim reader As StreamReader = Nothing
        Dim lvMovieClip As New GetVideoLink.VideoFileInfo
        Try
            Dim WebC As New WebClient
            Dim sQuote As String = ControlChars.Quote
            stream = WebC.OpenRead(Url)
            reader = New StreamReader(stream, System.Text.Encoding.UTF8, False)
            Dim sHtml As String = reader.ReadToEnd
            ' Captures text from just after 'watch_fullscreen' through the last 'title' on that
            ' line; below, its '?video_id=' becomes 'video_id=' and it is appended to the
            ' get_video address.
            Dim ParseString As String = Regex.Match(sHtml, "\b(?<=watch_fullscreen).*\b(?<=title)").ToString
            ParseString.Replace("?video_id=", "")
            lvMovieClip.Url = "http://www.youtube.com/get_video?" & ParseString.Replace("?video_id=", "video_id=")
            ' The first <title> element is lowercased so the case-sensitive Replace can drop the
            ' 'youtube - ' prefix, so the file name is lowercase too.
            lvMovieClip.Title = Regex.Match(sHtml, "(?<=<(title)>).*(?=<\/\1>)").ToString.ToLower.Replace("youtube - ", "")
            lvMovieClip.Description = (Regex.Match(sHtml, "(?<=span\sid=" & sQuote & "vidDescRemain" & sQuote & ">).*\b(?<=/span)\b").ToString).Replace("</span", "").Replace("<br/>", ControlChars.CrLf).Replace("<br>", ControlChars.CrLf)
            lvMovieClip.SuggestedFilename = GetVideoLink.MakeFileNameValid(lvMovieClip.Title) & ".flv"
            lvMovieClip.Type = GetVideoLink.VideoType.YouTube
            Return lvMovieClip
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return (New GetVideoLink.VideoFileInfo)
        Finally
            If Not reader Is Nothing Then
                reader.Close()
            End If
            If Not stream Is Nothing Then
                stream.Close()
            End If
        End Try

    End Function
#End Region

    Public Function GetVideo(ByVal Url As String) As VideoFileInfo
        Dim lvMovieClip As New GetVideoLink.VideoFileInfo
        ' Lowercasing makes the choice case-insensitive; any other URL returns the default record
        ' with Url Nothing.
        If Url.ToLower.Contains("video.google.com/videoplay?docid=") Then
            Return (Me.FindDirectLinkFromGvp(Me.FindGvp(Url)))
        ElseIf Url.ToLower.Contains("youtube.com") Then
            Return (Me.FindYouTubeFlv(Url))
        Else
            Return (lvMovieClip)
        End If
    End Function
End Class
