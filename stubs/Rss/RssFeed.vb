' Stand-in for RSS.NET (namespace Rss): RssFeed.Read(url) and the members the program reads of the
' feed, its channels and items. Reads RSS 2.0, RSS 0.9x, RDF (RSS 0.90/1.0) and Atom over System.Xml.
' A feed that cannot be fetched or parsed throws, as the callers expect (they catch every exception).
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Xml

Namespace Rss

    Public Class RssFeed
        Public ReadOnly Property Channels As New List(Of RssChannel)

        ''' <summary>Fetches (http, https, ftp, file) or opens (path) the feed and parses it.</summary>
        Public Shared Function Read(url As String) As RssFeed
            If url Is Nothing Then Throw New ArgumentNullException(NameOf(url))
            Dim doc As New XmlDocument()
            Dim settings As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}
            Dim baseUri As Uri = Nothing
            Dim remote As Uri = Nothing
            If Uri.TryCreate(url, UriKind.Absolute, remote) AndAlso url.Contains("://") Then
                Dim request As WebRequest = WebRequest.Create(remote)
                If TypeOf request Is HttpWebRequest Then
                    DirectCast(request, HttpWebRequest).UserAgent = "Mozilla/5.0 (compatible; RSS reader)"
                    DirectCast(request, HttpWebRequest).AutomaticDecompression = DecompressionMethods.GZip Or DecompressionMethods.Deflate
                End If
                Using response As WebResponse = request.GetResponse(), s As Stream = response.GetResponseStream(), r As XmlReader = XmlReader.Create(s, settings)
                    baseUri = response.ResponseUri
                    doc.Load(r)
                End Using
            Else
                Dim file As String = If(Path.DirectorySeparatorChar = "/"c, url.Replace("\"c, "/"c), url)
                Using s As Stream = IO.File.OpenRead(file), r As XmlReader = XmlReader.Create(s, settings)
                    doc.Load(r)
                End Using
            End If

            Dim feed As New RssFeed()
            Dim root As XmlElement = doc.DocumentElement
            Select Case root.LocalName.ToLowerInvariant()
                Case "rss"
                    For Each ch As XmlElement In Children(root, "channel")
                        feed.Channels.Add(ReadChannel(ch, ch, baseUri))
                    Next
                Case "rdf"
                    Dim ch As XmlElement = Child(root, "channel")
                    If ch IsNot Nothing Then feed.Channels.Add(ReadChannel(ch, root, baseUri))
                ' An Atom root is read here as one channel whose entries become its items.
                ' RSS.NET's own reader knows only the RSS and RDF versions and has no Atom case.
                Case "feed"
                    feed.Channels.Add(ReadAtom(root, baseUri))
                Case Else
                    Throw New XmlException("Not an RSS, RDF or Atom feed: <" & root.Name & ">")
            End Select
            Return feed
        End Function

        ' RSS 0.9x/2.0 and RDF. In RDF the items and the image stand beside the channel, not in it.
        Private Shared Function ReadChannel(ch As XmlElement, itemParent As XmlElement, baseUri As Uri) As RssChannel
            Dim c As New RssChannel()
            c.Title = Text(ch, "title")
            c.Link = MakeUri(Text(ch, "link"), baseUri)
            ' Relative addresses of a feed read from a file resolve against the channel's link.
            If baseUri Is Nothing Then baseUri = c.Link
            c.Description = Text(ch, "description")
            c.Copyright = FirstText(ch, "copyright", "rights")
            c.Docs = Text(ch, "docs")
            c.Language = FirstText(ch, "language")
            c.Rating = Text(ch, "rating")
            c.WebMaster = Text(ch, "webMaster")
            c.PubDate = ParseDate(FirstText(ch, "pubDate", "date"))
            c.LastBuildDate = ParseDate(Text(ch, "lastBuildDate"))
            Dim ttl As Integer
            If Integer.TryParse(Text(ch, "ttl"), ttl) Then c.TimeToLive = ttl
            For Each cat As XmlElement In Children(ch, "category")
                c.Categories.Add(New RssCategory With {.Name = cat.InnerText.Trim(), .Domain = cat.GetAttribute("domain")})
            Next
            Dim img As XmlElement = If(Child(ch, "image"), Child(itemParent, "image"))
            If img IsNot Nothing Then c.Image.Url = MakeUri(If(Text(img, "url") <> "", Text(img, "url"), img.GetAttribute("resource", RdfNs)), baseUri)

            For Each it As XmlElement In Children(itemParent, "item")
                Dim i As New RssItem()
                i.Title = Text(it, "title")
                i.Link = MakeUri(Text(it, "link"), baseUri)
                i.Description = Text(it, "description")
                i.Author = FirstText(it, "author", "creator")
                i.Comments = Text(it, "comments")
                i.PubDate = ParseDate(FirstText(it, "pubDate", "date"))
                Dim g As XmlElement = Child(it, "guid")
                If g IsNot Nothing Then
                    i.Guid.Name = g.InnerText.Trim()
                    i.Guid.PermaLink = Not String.Equals(g.GetAttribute("isPermaLink"), "false", StringComparison.OrdinalIgnoreCase)
                End If
                c.Items.Add(i)
            Next
            Return c
        End Function

        ' Atom 1.0 and 0.3: the feed is the channel, its entries the items.
        Private Shared Function ReadAtom(feed As XmlElement, baseUri As Uri) As RssChannel
            Dim c As New RssChannel()
            c.Title = Text(feed, "title")
            c.Link = MakeUri(AtomLink(feed, "alternate"), baseUri)
            If baseUri Is Nothing Then baseUri = c.Link
            c.Description = FirstText(feed, "subtitle", "tagline")
            c.Copyright = FirstText(feed, "rights", "copyright")
            c.Language = feed.GetAttribute("xml:lang")
            c.LastBuildDate = ParseDate(FirstText(feed, "updated", "modified"))
            For Each cat As XmlElement In Children(feed, "category")
                c.Categories.Add(New RssCategory With {.Name = cat.GetAttribute("term"), .Domain = cat.GetAttribute("scheme")})
            Next
            Dim logo As String = FirstText(feed, "logo", "icon")
            If logo <> "" Then c.Image.Url = MakeUri(logo, baseUri)

            For Each e As XmlElement In Children(feed, "entry")
                Dim i As New RssItem()
                i.Title = Text(e, "title")
                i.Link = MakeUri(AtomLink(e, "alternate"), baseUri)
                i.Description = FirstText(e, "summary", "content")
                Dim author As XmlElement = Child(e, "author")
                If author IsNot Nothing Then i.Author = Text(author, "name")
                i.Comments = AtomLink(e, "replies")
                i.PubDate = ParseDate(FirstText(e, "published", "issued", "updated", "modified"))
                i.Guid.Name = Text(e, "id")
                c.Items.Add(i)
            Next
            Return c
        End Function

        Private Const RdfNs As String = "http://www.w3.org/1999/02/22-rdf-syntax-ns#"

        ' Elements are matched by local name, so the RSS 0.90/1.0, Atom and Dublin Core namespaces all fit.
        Private Shared Function Children(parent As XmlElement, name As String) As List(Of XmlElement)
            Dim found As New List(Of XmlElement)
            For Each n As XmlNode In parent.ChildNodes
                If n.NodeType = XmlNodeType.Element AndAlso n.LocalName = name Then found.Add(DirectCast(n, XmlElement))
            Next
            ' An element in the parent's own namespace wins (an RSS 2.0 <link> over an atom:link).
            Dim same As List(Of XmlElement) = found.Where(Function(e) e.NamespaceURI = parent.NamespaceURI).ToList()
            Return If(same.Count > 0, same, found)
        End Function

        Private Shared Function Child(parent As XmlElement, name As String) As XmlElement
            Return Children(parent, name).FirstOrDefault()
        End Function

        Private Shared Function Text(parent As XmlElement, name As String) As String
            Dim e As XmlElement = Child(parent, name)
            Return If(e Is Nothing, "", e.InnerText.Trim())
        End Function

        Private Shared Function FirstText(parent As XmlElement, ParamArray names As String()) As String
            For Each name As String In names
                Dim t As String = Text(parent, name)
                If t <> "" Then Return t
            Next
            Return ""
        End Function

        ' The href of the first <link> with this rel (a link without rel counts as "alternate").
        Private Shared Function AtomLink(parent As XmlElement, rel As String) As String
            For Each l As XmlElement In Children(parent, "link")
                Dim r As String = l.GetAttribute("rel")
                If r = rel OrElse (r = "" AndAlso rel = "alternate") Then Return l.GetAttribute("href")
            Next
            Return ""
        End Function

        Private Shared Function MakeUri(s As String, baseUri As Uri) As Uri
            If s = "" Then Return Nothing
            Dim u As Uri = Nothing
            ' A leading "/" is a path on the site, not a Unix file (Mono would read it as file:///).
            If Not s.StartsWith("/") AndAlso Uri.TryCreate(s, UriKind.Absolute, u) Then Return u
            If baseUri IsNot Nothing AndAlso baseUri.IsAbsoluteUri AndAlso Uri.TryCreate(baseUri, s, u) Then Return u
            If Uri.TryCreate(s, UriKind.Relative, u) Then Return u
            Return Nothing
        End Function

        ' RFC 822 dates (RSS) and ISO 8601 dates (Atom, Dublin Core); DateTime.MinValue when absent or unreadable.
        Private Shared Function ParseDate(s As String) As DateTime
            If s = "" Then Return DateTime.MinValue
            Dim d As DateTimeOffset
            If DateTimeOffset.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal, d) Then Return d.LocalDateTime
            Dim t As String = s.Trim()
            If t.Contains(",") Then t = t.Substring(t.IndexOf(","c) + 1).Trim()
            Dim zones As String() = {"GMT", "+0000", "UT", "+0000", "Z", "+0000", "EST", "-0500", "EDT", "-0400", "CST", "-0600", "CDT", "-0500", "MST", "-0700", "MDT", "-0600", "PST", "-0800", "PDT", "-0700"}
            For z As Integer = 0 To zones.Length - 1 Step 2
                If t.EndsWith(" " & zones(z)) Then t = t.Substring(0, t.Length - zones(z).Length) & zones(z + 1) : Exit For
            Next
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(t, "([+-])(\d\d):?(\d\d)$")
            If m.Success Then t = t.Substring(0, m.Index) & m.Groups(1).Value & m.Groups(2).Value & ":" & m.Groups(3).Value
            If DateTimeOffset.TryParse(t, CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal, d) Then Return d.LocalDateTime
            Return DateTime.MinValue
        End Function
    End Class

    Public Class RssChannel
        Public Property Title As String = ""
        Public Property Link As Uri
        Public Property Description As String = ""
        Public Property Copyright As String = ""
        Public Property Docs As String = ""
        Public Property Language As String = ""
        Public Property Rating As String = ""
        Public Property WebMaster As String = ""
        Public Property PubDate As DateTime = DateTime.MinValue
        Public Property LastBuildDate As DateTime = DateTime.MinValue
        ''' <summary>Minutes; -1 when the feed gives none.</summary>
        Public Property TimeToLive As Integer = -1
        Public ReadOnly Property Categories As New List(Of RssCategory)
        ''' <summary>Never Nothing; its Url is Nothing when the feed has no image.</summary>
        Public ReadOnly Property Image As New RssImage
        Public ReadOnly Property Items As New RssItems
    End Class

    Public Class RssItems
        Inherits List(Of RssItem)
    End Class

    Public Class RssItem
        Public Property Title As String = ""
        Public Property Link As Uri
        Public Property Description As String = ""
        Public Property Author As String = ""
        Public Property Comments As String = ""
        Public Property PubDate As DateTime = DateTime.MinValue
        ''' <summary>Never Nothing; Name is "" when the item has no guid.</summary>
        Public ReadOnly Property Guid As New RssGuid
    End Class

    Public Class RssGuid
        Public Property Name As String = ""
        Public Property PermaLink As Boolean
    End Class

    Public Class RssCategory
        Public Property Name As String = ""
        Public Property Domain As String = ""
    End Class

    Public Class RssImage
        Public Property Url As Uri
    End Class

End Namespace
