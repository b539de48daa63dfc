Imports System.IO
Imports System.Net

''' <summary>Helpers of the browser tab: site icons, download and phishing checks, web images.</summary>
Public Module modBrowser

    ''' <summary>
    ''' The icon of a site: the page's own favicon (http://domain/favicon.ico, on the page's port when
    ''' domain is the page's host). Where there is none,
    ''' or it cannot be read, a default icon, never Nothing.
    ''' </summary>
    Public Function getfavicon(ByVal url As String, ByVal domain As String) As Icon
        Try
            Dim scheme As String = "http"
            Dim u As Uri = Nothing
            If Uri.TryCreate(url, UriKind.Absolute, u) AndAlso (u.Scheme = Uri.UriSchemeHttps OrElse u.Scheme = Uri.UriSchemeHttp) Then scheme = u.Scheme
            If u IsNot Nothing AndAlso (domain = "" OrElse domain = u.Host) Then domain = u.Authority
            If domain <> "" Then
                Dim data As Byte() = Fetch(scheme & "://" & domain & "/favicon.ico", 5000)
                If data IsNot Nothing AndAlso data.Length > 0 Then
                    Try
                        Return New Icon(New MemoryStream(data))
                    Catch
                        ' Not an .ico: sites also serve PNG/GIF favicons.
                        Using img As Image = Image.FromStream(New MemoryStream(data)), bmp As New Bitmap(img, 16, 16)
                            Return Icon.FromHandle(bmp.GetHicon())
                        End Using
                    End Try
                End If
            End If
        Catch
        End Try
        Return CType(SystemIcons.Application.Clone(), Icon)
    End Function

    Private Function Fetch(ByVal url As String, ByVal timeout As Integer) As Byte()
        Dim req As WebRequest = WebRequest.Create(url)
        req.Timeout = timeout
        Using resp As WebResponse = req.GetResponse(), s As Stream = resp.GetResponseStream(), ms As New MemoryStream
            s.CopyTo(ms)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>True when PhishTank lists the address as a verified phishing site.</summary>
    Public Function CheckForPhishing(ByVal url As String) As Boolean
        Try
            Using wc As New WebClient
                Dim form As New Specialized.NameValueCollection
                form.Add("url", url)
                form.Add("format", "xml")
                Dim answer As String = Text.Encoding.UTF8.GetString(wc.UploadValues("http://checkurl.phishtank.com/checkurl/", form))
                Dim x As XElement = XElement.Parse(answer)
                Dim r As XElement = x.Descendants("results").FirstOrDefault()
                If r Is Nothing Then Return False
                Return CStr(r.Descendants("in_database").FirstOrDefault()) = "true" AndAlso CStr(r.Descendants("valid").FirstOrDefault()) = "true"
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the address is a file to download rather than a page: the server sends it as an
    ''' attachment, or the file name (from Content-Disposition or the address) ends with one of
    ''' My.Settings.ExtensionsToDownload. Only HTTP addresses can be asked: others throw
    ''' InvalidCastException.
    ''' </summary>
    Public Function CheckLinkHeaders(ByVal url As String) As Boolean
        Dim u As New Uri(url)
        If u.Scheme = "javascript" OrElse u.Scheme = "about" OrElse u.Scheme = "mailto" OrElse u.IsFile Then Return False
        Dim req As HttpWebRequest = CType(WebRequest.Create(u), HttpWebRequest)
        req.Method = "HEAD"
        req.Timeout = 10000
        Dim names As New List(Of String)
        names.Add(u.AbsolutePath)
        Try
            Using resp As HttpWebResponse = CType(req.GetResponse(), HttpWebResponse)
                Dim disp As String = resp.Headers("Content-Disposition")
                If disp IsNot Nothing AndAlso disp.ToLowerInvariant().Contains("attachment") Then Return True
                If disp IsNot Nothing AndAlso disp.Contains("filename=") Then names.Add(disp.Substring(disp.IndexOf("filename=") + 9).Trim(""""c, " "c, ";"c))
                If resp.ContentType.StartsWith("text/", StringComparison.OrdinalIgnoreCase) Then Return False
                names.Add(resp.ResponseUri.AbsolutePath)
            End Using
        Catch ex As WebException
            Return False
        End Try
        If My.Settings.ExtensionsToDownload Is Nothing Then Return False
        For Each ext As String In My.Settings.ExtensionsToDownload
            For Each n As String In names
                If ext <> "" AndAlso n.EndsWith(ext, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>Downloads the image at url into the picture box.</summary>
    Public Sub LoadWebImageToPictureBox(ByVal pic As PictureBox, ByVal url As String)
        Using wc As New WebClient
            Dim data As Byte() = wc.DownloadData(url)
            pic.Image = Image.FromStream(New MemoryStream(data))
        End Using
    End Sub

    ''' <summary>The page control of the active tab of the program's main window, if any.</summary>
    Friend Function ActiveBrowser() As exBrowser
        For Each f As Form In Application.OpenForms
            If f.IsMdiContainer AndAlso f.ActiveMdiChild IsNot Nothing Then
                For Each c As Control In f.ActiveMdiChild.Controls
                    If TypeOf c Is exBrowser Then Return CType(c, exBrowser)
                Next
            End If
        Next
        Return Nothing
    End Function
End Module
