' Stand-in for the Mht library (Mht.Builder and its FileStorage enum): fetches a web page with the
' images, style sheets, scripts and frames it references, and writes it as the program asks: a single
' MHT file (MIME multipart/related), HTML only, HTML with a folder of its parts, or plain text.
' HtmlAgilityPack parses the page; the MIME text is written here.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports Hap = HtmlAgilityPack

Namespace Mht

    Public Class Builder

        ''' <summary>Where the parts of an archive are kept while it is built.</summary>
        Public Enum FileStorage
            ''' <summary>In memory.</summary>
            Memory
            ''' <summary>In a temporary folder that is deleted afterwards.</summary>
            DiskTemp
            ''' <summary>In a folder beside the archive (name_files), which is kept.</summary>
            DiskPerm
        End Enum

        ''' <summary>The User-Agent sent with every request.</summary>
        Public Property BrowserIdString As String = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 6.0)"
        Public Property StripScripts As Boolean
        Public Property StripIframes As Boolean
        ''' <summary>Encoding of the written HTML and text; Nothing keeps the page's own.</summary>
        Public Property TextEncoding As Encoding
        Public Property ProxyUrl As String = ""
        Public Property ProxyAuthenticationRequired As Boolean
        Public Property ProxyUser As String = ""
        Public Property ProxyPassword As String = ""
        Public Property AuthenticationRequired As Boolean
        Public Property AuthenticationUser As String = ""
        Public Property AuthenticationPassword As String = ""
        ''' <summary>Also fetch frames and what style sheets reference (url(), @import).</summary>
        Public Property AllowRecursiveFileRetrieval As Boolean = True
        ''' <summary>The page a save uses when its url argument is empty.</summary>
        Public Property Url As String = ""

        ' Links: nothing is fetched, references become absolute. Archive: parts are fetched and
        ' referenced by their address (their Content-Location). Folder: parts are written to a
        ' folder and referenced by file name.
        Private Enum SaveMode
            Links
            Archive
            Folder
        End Enum

        Private Enum PartKind
            None
            File
            Css
            Frame
        End Enum

        Private Class Part
            Public Address As Uri
            Public ContentType As String
            Public FileName As String
            Public Data As Byte()
            Public DiskFile As String

            Public Function Bytes() As Byte()
                Return If(Data, IO.File.ReadAllBytes(DiskFile))
            End Function
        End Class

        Private Class Job
            Public Mode As SaveMode
            Public StoreFolder As String
            Public Prefix As String = ""
            Public ReadOnly Parts As New List(Of Part)
            Public ReadOnly ByAddress As New Dictionary(Of String, Part)
            Public ReadOnly Names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        End Class

        Private Class Page
            Public Doc As Hap.HtmlDocument
            Public Address As Uri
            Public SourceEncoding As Encoding
        End Class

        ''' <summary>Writes the page and its parts as one MHT file; returns the file written.</summary>
        Public Function SavePageArchive(destination As String, storage As FileStorage, url As String) As String
            Dim target As String = OutputPath(destination, url, ".mht")
            Dim job As New Job With {.Mode = SaveMode.Archive}
            If storage = FileStorage.DiskTemp Then job.StoreFolder = Path.Combine(Path.GetTempPath(), "mht" & Guid.NewGuid().ToString("N"))
            If storage = FileStorage.DiskPerm Then job.StoreFolder = PartsFolder(target)
            Try
                Dim mht As String = BuildArchive(url, job)
                IO.File.WriteAllText(target, mht, Encoding.ASCII)
            Finally
                If storage = FileStorage.DiskTemp AndAlso Directory.Exists(job.StoreFolder) Then Directory.Delete(job.StoreFolder, True)
            End Try
            Return target
        End Function

        ''' <summary>The page and its parts as MHT text, built in memory.</summary>
        Public Function GetPageArchive(url As String) As String
            Return BuildArchive(url, New Job With {.Mode = SaveMode.Archive})
        End Function

        ''' <summary>Writes the page's HTML only, its references made absolute; returns the file written.</summary>
        Public Function SavePage(destination As String, url As String) As String
            Dim target As String = OutputPath(destination, url, ".htm")
            WriteHtml(target, LoadPage(url, New Job With {.Mode = SaveMode.Links}))
            Return target
        End Function

        ''' <summary>Writes the page's HTML and its parts into the folder name_files beside it; returns the HTML file.</summary>
        Public Function SavePageComplete(destination As String, url As String) As String
            Dim target As String = OutputPath(destination, url, ".htm")
            Dim job As New Job With {.Mode = SaveMode.Folder, .StoreFolder = PartsFolder(target)}
            job.Prefix = Uri.EscapeDataString(Path.GetFileName(job.StoreFolder)) & "/"
            WriteHtml(target, LoadPage(url, job))
            Return target
        End Function

        ''' <summary>Writes the page's text without markup; returns the file written.</summary>
        Public Function SavePageText(destination As String, url As String) As String
            Dim target As String = OutputPath(destination, url, ".txt")
            Dim page As Page = LoadPage(url, New Job With {.Mode = SaveMode.Links})
            Dim doc As Hap.HtmlDocument = page.Doc
            For Each n As Hap.HtmlNode In Nodes(doc, "//script|//style|//noscript")
                n.Remove()
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//br|//p|//div|//li|//tr|//h1|//h2|//h3|//h4|//h5|//h6|//title|//table|//ul|//ol|//pre|//blockquote")
                n.ParentNode.InsertBefore(doc.CreateTextNode(vbLf), n)
                n.ParentNode.InsertAfter(doc.CreateTextNode(vbLf), n)
            Next
            Dim lines As New List(Of String)
            For Each line As String In Hap.HtmlEntity.DeEntitize(doc.DocumentNode.InnerText).Split(ControlChars.Lf)
                line = Regex.Replace(line, "[ \t\r\u00A0]+", " ").Trim()
                If line <> "" OrElse (lines.Count > 0 AndAlso lines(lines.Count - 1) <> "") Then lines.Add(line)
            Next
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.WriteAllText(target, String.Join(vbCrLf, lines).Trim() & vbCrLf, If(TextEncoding, page.SourceEncoding))
            Return target
        End Function

        Private Function BuildArchive(url As String, job As Job) As String
            Dim page As Page = LoadPage(url, job)
            Dim enc As Encoding = If(TextEncoding, page.SourceEncoding)
            Dim boundary As String = "----=_NextPart_" & Guid.NewGuid().ToString("N")
            Dim title As String = ""
            Dim t As Hap.HtmlNode = page.Doc.DocumentNode.SelectSingleNode("//title")
            If t IsNot Nothing Then title = Regex.Replace(Hap.HtmlEntity.DeEntitize(t.InnerText), "\s+", " ").Trim()

            Dim sb As New StringBuilder()
            sb.Append("From: <Saved by Mht.Builder>" & vbCrLf)
            sb.Append("Subject: " & HeaderText(title) & vbCrLf)
            sb.Append("Date: " & DateTime.UtcNow.ToString("r") & vbCrLf)
            sb.Append("MIME-Version: 1.0" & vbCrLf)
            sb.Append("Content-Type: multipart/related;" & vbCrLf & vbTab & "type=""text/html"";" & vbCrLf & vbTab & "boundary=""" & boundary & """" & vbCrLf)
            sb.Append(vbCrLf & "This is a multi-part message in MIME format." & vbCrLf)
            AppendPart(sb, boundary, "text/html; charset=""" & enc.WebName & """", page.Address, Serialize(page.Doc, enc))
            For Each p As Part In job.Parts
                AppendPart(sb, boundary, p.ContentType, p.Address, p.Bytes())
            Next
            sb.Append(vbCrLf & "--" & boundary & "--" & vbCrLf)
            Return sb.ToString()
        End Function

        Private Shared Sub AppendPart(sb As StringBuilder, boundary As String, contentType As String, address As Uri, data As Byte())
            Dim text As Boolean = contentType.StartsWith("text/", StringComparison.OrdinalIgnoreCase) OrElse contentType.Contains("javascript")
            sb.Append(vbCrLf & "--" & boundary & vbCrLf)
            sb.Append("Content-Type: " & contentType & vbCrLf)
            sb.Append("Content-Transfer-Encoding: " & If(text, "quoted-printable", "base64") & vbCrLf)
            sb.Append("Content-Location: " & address.AbsoluteUri & vbCrLf & vbCrLf)
            sb.Append(If(text, QuotedPrintable(data), Convert.ToBase64String(data, Base64FormattingOptions.InsertLineBreaks)) & vbCrLf)
        End Sub

        ' Quoted-printable (RFC 2045): line breaks stay, lines are at most 76 characters.
        Private Shared Function QuotedPrintable(data As Byte()) As String
            Dim sb As New StringBuilder()
            Dim lineLength As Integer = 0
            For i As Integer = 0 To data.Length - 1
                Dim b As Byte = data(i)
                If b = 13 AndAlso i + 1 < data.Length AndAlso data(i + 1) = 10 Then Continue For
                If b = 10 Then
                    sb.Append(vbCrLf)
                    lineLength = 0
                    Continue For
                End If
                Dim beforeBreak As Boolean = i + 1 >= data.Length OrElse data(i + 1) = 10 OrElse data(i + 1) = 13
                Dim token As String
                If (b >= 33 AndAlso b <= 126 AndAlso b <> 61) OrElse ((b = 32 OrElse b = 9) AndAlso Not beforeBreak) Then
                    token = ChrW(b)
                Else
                    token = "=" & b.ToString("X2")
                End If
                If lineLength + token.Length > 75 Then
                    sb.Append("=" & vbCrLf)
                    lineLength = 0
                End If
                sb.Append(token)
                lineLength += token.Length
            Next
            Return sb.ToString()
        End Function

        Private Shared Function HeaderText(s As String) As String
            If Regex.IsMatch(s, "^[\x20-\x7E]*$") Then Return s
            Return "=?utf-8?B?" & Convert.ToBase64String(Encoding.UTF8.GetBytes(s)) & "?="
        End Function

        Private Sub WriteHtml(target As String, page As Page)
            Dim enc As Encoding = If(TextEncoding, page.SourceEncoding)
            Dim data As Byte() = Serialize(page.Doc, enc)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.WriteAllBytes(target, enc.GetPreamble().Concat(data).ToArray())
        End Sub

        ' The page's HTML in this encoding, its meta charset set to match.
        Private Shared Function Serialize(doc As Hap.HtmlDocument, enc As Encoding) As Byte()
            For Each m As Hap.HtmlNode In Nodes(doc, "//meta[@charset]")
                m.SetAttributeValue("charset", enc.WebName)
            Next
            For Each m As Hap.HtmlNode In Nodes(doc, "//meta[@http-equiv]")
                If m.GetAttributeValue("http-equiv", "").Equals("content-type", StringComparison.OrdinalIgnoreCase) Then m.SetAttributeValue("content", "text/html; charset=" & enc.WebName)
            Next
            Return enc.GetBytes(doc.DocumentNode.OuterHtml)
        End Function

        Private Function LoadPage(url As String, job As Job) As Page
            Dim address As Uri = ToUri(If(String.IsNullOrEmpty(url), Me.Url, url))
            Dim contentType As String = Nothing
            Dim final As Uri = Nothing
            Dim data As Byte() = Fetch(address, contentType, final)
            Dim enc As Encoding = DetectEncoding(data, contentType, True)
            Return New Page With {.Doc = ProcessPage(data, enc, final, job, 0, job.Prefix), .Address = final, .SourceEncoding = enc}
        End Function

        ' Parses a page, strips what the options say, fetches its parts (per the job's mode) and points
        ' its references at them; prefix goes before part file names in Folder mode.
        Private Function ProcessPage(data As Byte(), enc As Encoding, address As Uri, job As Job, depth As Integer, prefix As String) As Hap.HtmlDocument
            Dim doc As New Hap.HtmlDocument()
            doc.LoadHtml(enc.GetString(data).TrimStart(ChrW(&HFEFF)))
            Dim baseUri As Uri = address
            For Each b As Hap.HtmlNode In Nodes(doc, "//base[@href]")
                baseUri = If(Absolute(baseUri, b.GetAttributeValue("href", "")), baseUri)
                b.Remove()
            Next
            If StripScripts Then
                For Each n As Hap.HtmlNode In Nodes(doc, "//script")
                    n.Remove()
                Next
            End If
            If StripIframes Then
                For Each n As Hap.HtmlNode In Nodes(doc, "//iframe")
                    n.Remove()
                Next
            End If

            For Each n As Hap.HtmlNode In Nodes(doc, "//img[@src]|//input[@src]|//script[@src]|//embed[@src]")
                Relink(n, "src", PartKind.File, baseUri, job, depth, prefix)
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//*[@background]")
                Relink(n, "background", PartKind.File, baseUri, job, depth, prefix)
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//link[@href]")
                Dim rel As String = n.GetAttributeValue("rel", "").ToLowerInvariant()
                Relink(n, "href", If(rel.Contains("stylesheet"), PartKind.Css, If(rel.Contains("icon"), PartKind.File, PartKind.None)), baseUri, job, depth, prefix)
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//frame[@src]|//iframe[@src]")
                Relink(n, "src", If(AllowRecursiveFileRetrieval AndAlso depth < 3, PartKind.Frame, PartKind.None), baseUri, job, depth, prefix)
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//a[@href]|//area[@href]")
                Relink(n, "href", PartKind.None, baseUri, job, depth, prefix)
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//form[@action]")
                Relink(n, "action", PartKind.None, baseUri, job, depth, prefix)
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//style")
                n.InnerHtml = ProcessCss(n.InnerHtml, baseUri, job, job.Mode <> SaveMode.Links, depth, prefix)
            Next
            For Each n As Hap.HtmlNode In Nodes(doc, "//*[@style]")
                n.SetAttributeValue("style", ProcessCss(n.GetAttributeValue("style", ""), baseUri, job, job.Mode <> SaveMode.Links, depth, prefix))
            Next
            Return doc
        End Function

        Private Sub Relink(n As Hap.HtmlNode, attribute As String, kind As PartKind, baseUri As Uri, job As Job, depth As Integer, prefix As String)
            Dim address As Uri = Absolute(baseUri, Hap.HtmlEntity.DeEntitize(n.GetAttributeValue(attribute, "")))
            If address Is Nothing Then Return
            Dim target As String = address.AbsoluteUri
            If kind <> PartKind.None AndAlso job.Mode <> SaveMode.Links Then
                Dim p As Part = AddPart(address, kind, job, depth)
                If p IsNot Nothing Then target = Reference(p, job, prefix)
            End If
            n.SetAttributeValue(attribute, target.Replace("&", "&amp;"))
        End Sub

        ' Rewrites url(...) and @import in style sheet text: to fetched parts, or else to absolute addresses.
        Private Function ProcessCss(css As String, baseUri As Uri, job As Job, fetchParts As Boolean, depth As Integer, prefix As String) As String
            Return Regex.Replace(css, "url\(\s*([""']?)([^""')]+)\1\s*\)|@import\s+([""'])([^""']+)\3",
                Function(m As Match)
                    Dim isImport As Boolean = m.Groups(4).Success
                    Dim address As Uri = Absolute(baseUri, If(isImport, m.Groups(4).Value, m.Groups(2).Value).Trim())
                    If address Is Nothing Then Return m.Value
                    Dim target As String = address.AbsoluteUri
                    If fetchParts Then
                        Dim p As Part = AddPart(address, If(isImport, PartKind.Css, PartKind.File), job, depth)
                        If p IsNot Nothing Then target = Reference(p, job, prefix)
                    End If
                    Return If(isImport, "@import """ & target & """", "url(""" & target & """)")
                End Function)
        End Function

        Private Shared Function Reference(p As Part, job As Job, prefix As String) As String
            If job.Mode = SaveMode.Folder Then Return prefix & Uri.EscapeDataString(p.FileName)
            Return p.Address.AbsoluteUri
        End Function

        ' Fetches a part once per job. A part that cannot be fetched gives Nothing: its reference then
        ' stays the web address.
        Private Function AddPart(address As Uri, kind As PartKind, job As Job, depth As Integer) As Part
            Dim key As String = address.AbsoluteUri
            If job.ByAddress.ContainsKey(key) Then Return job.ByAddress(key)
            job.ByAddress(key) = Nothing
            Dim p As Part = Nothing
            Try
                Dim contentType As String = Nothing
                Dim final As Uri = Nothing
                Dim data As Byte() = Fetch(address, contentType, final)
                Dim ct As String = If(contentType, "").ToLowerInvariant()
                If ct = "" OrElse ct.StartsWith("application/octet-stream") Then contentType = GuessType(address)
                p = New Part With {.Address = address, .ContentType = contentType}
                If kind = PartKind.Frame Then
                    Dim enc As Encoding = DetectEncoding(data, contentType, True)
                    Dim outEnc As Encoding = If(TextEncoding, enc)
                    data = Serialize(ProcessPage(data, enc, final, job, depth + 1, ""), outEnc)
                    p.ContentType = "text/html; charset=""" & outEnc.WebName & """"
                ElseIf kind = PartKind.Css OrElse contentType.ToLowerInvariant().Contains("text/css") Then
                    Dim enc As Encoding = DetectEncoding(data, contentType, False)
                    data = enc.GetBytes(ProcessCss(enc.GetString(data).TrimStart(ChrW(&HFEFF)), final, job, AllowRecursiveFileRetrieval, depth + 1, ""))
                    p.ContentType = "text/css; charset=""" & enc.WebName & """"
                End If
                p.FileName = UniqueName(address, p.ContentType, job)
                If job.StoreFolder Is Nothing Then
                    p.Data = data
                Else
                    Directory.CreateDirectory(job.StoreFolder)
                    p.DiskFile = Path.Combine(job.StoreFolder, p.FileName)
                    IO.File.WriteAllBytes(p.DiskFile, data)
                End If
                job.Parts.Add(p)
            Catch ex As Exception
                p = Nothing
            End Try
            job.ByAddress(key) = p
            Return p
        End Function

        Private Function Fetch(address As Uri, ByRef contentType As String, ByRef final As Uri) As Byte()
            Dim request As WebRequest = WebRequest.Create(address)
            Dim http As HttpWebRequest = TryCast(request, HttpWebRequest)
            If http IsNot Nothing Then
                http.UserAgent = BrowserIdString
                http.AutomaticDecompression = DecompressionMethods.GZip Or DecompressionMethods.Deflate
            End If
            If Not String.IsNullOrEmpty(ProxyUrl) Then
                Dim proxy As New WebProxy(ProxyUrl)
                If ProxyAuthenticationRequired Then proxy.Credentials = New NetworkCredential(ProxyUser, ProxyPassword)
                request.Proxy = proxy
            End If
            If AuthenticationRequired Then request.Credentials = New NetworkCredential(AuthenticationUser, AuthenticationPassword)
            Using response As WebResponse = request.GetResponse(), s As Stream = response.GetResponseStream(), ms As New MemoryStream()
                s.CopyTo(ms)
                contentType = response.ContentType
                final = response.ResponseUri
                Return ms.ToArray()
            End Using
        End Function

        ' Byte order mark, then the charset of the Content-Type, then (for HTML) a meta charset; else UTF-8.
        Private Shared Function DetectEncoding(data As Byte(), contentType As String, html As Boolean) As Encoding
            If data.Length >= 3 AndAlso data(0) = &HEF AndAlso data(1) = &HBB AndAlso data(2) = &HBF Then Return New UTF8Encoding(True)
            If data.Length >= 2 AndAlso data(0) = &HFF AndAlso data(1) = &HFE Then Return Encoding.Unicode
            If data.Length >= 2 AndAlso data(0) = &HFE AndAlso data(1) = &HFF Then Return Encoding.BigEndianUnicode
            Dim m As Match = Regex.Match(If(contentType, ""), "charset=[""']?([\w.:-]+)", RegexOptions.IgnoreCase)
            If Not m.Success AndAlso html Then m = Regex.Match(Encoding.ASCII.GetString(data, 0, Math.Min(data.Length, 4096)), "<meta[^>]+charset\s*=\s*[""']?([\w.:-]+)", RegexOptions.IgnoreCase)
            If m.Success Then
                Try
                    Return Encoding.GetEncoding(m.Groups(1).Value)
                Catch ex As ArgumentException
                End Try
            End If
            Return New UTF8Encoding(True)
        End Function

        Private Shared Function Absolute(baseUri As Uri, reference As String) As Uri
            reference = reference.Trim()
            If reference = "" OrElse reference.StartsWith("#") OrElse Regex.IsMatch(reference, "^(data|javascript|mailto|about):", RegexOptions.IgnoreCase) Then Return Nothing
            Dim u As Uri = Nothing
            If Uri.TryCreate(baseUri, reference, u) Then Return u
            Return Nothing
        End Function

        ' A page address as typed: a scheme is added when there is none; an existing file is a file address.
        Private Shared Function ToUri(address As String) As Uri
            If String.IsNullOrEmpty(address) Then Throw New ArgumentException("No page address given.")
            address = address.Trim()
            If address.Contains("://") Then Return New Uri(address)
            If IO.File.Exists(address) Then Return New Uri(Path.GetFullPath(address))
            Return New Uri("http://" & address)
        End Function

        ' The destination as given, or, when it is empty or a folder, a file in it named after the address.
        Private Function OutputPath(destination As String, url As String, extension As String) As String
            Dim d As String = If(destination, "")
            If Path.DirectorySeparatorChar = "/"c Then d = d.Replace("\"c, "/"c)
            If d = "" OrElse Directory.Exists(d) OrElse d.EndsWith(Path.DirectorySeparatorChar) Then
                Dim name As String = Regex.Replace(If(String.IsNullOrEmpty(url), Me.Url, url).Trim(), "^\w+://|/+$", "")
                name = Regex.Replace(name, "[^\w.-]+", "_").Trim("_"c, "."c)
                If name.Length > 100 Then name = name.Substring(0, 100)
                If name = "" Then name = "page"
                d = Path.Combine(If(d = "", Directory.GetCurrentDirectory(), d), name & extension)
            End If
            Return Path.GetFullPath(d)
        End Function

        Private Shared Function PartsFolder(target As String) As String
            Return Path.Combine(Path.GetDirectoryName(target), Path.GetFileNameWithoutExtension(target) & "_files")
        End Function

        Private Shared Function UniqueName(address As Uri, contentType As String, job As Job) As String
            Dim name As String = Regex.Replace(Path.GetFileName(Uri.UnescapeDataString(address.AbsolutePath)), "[^\w.-]+", "_")
            If name = "" OrElse name.StartsWith(".") Then name = "part" & name
            If Path.GetExtension(name) = "" Then name &= ExtensionOf(contentType)
            Dim candidate As String = name
            Dim n As Integer = 1
            While job.Names.Contains(candidate)
                n += 1
                candidate = Path.GetFileNameWithoutExtension(name) & "_" & n & Path.GetExtension(name)
            End While
            job.Names.Add(candidate)
            Return candidate
        End Function

        Private Shared ReadOnly Types As String() = {
            ".css", "text/css", ".js", "application/javascript", ".htm", "text/html", ".html", "text/html",
            ".png", "image/png", ".gif", "image/gif", ".jpg", "image/jpeg", ".jpeg", "image/jpeg",
            ".svg", "image/svg+xml", ".ico", "image/x-icon", ".bmp", "image/bmp", ".webp", "image/webp"}

        Private Shared Function GuessType(address As Uri) As String
            Dim ext As String = Path.GetExtension(address.AbsolutePath).ToLowerInvariant()
            For i As Integer = 0 To Types.Length - 1 Step 2
                If Types(i) = ext Then Return Types(i + 1)
            Next
            Return "application/octet-stream"
        End Function

        Private Shared Function ExtensionOf(contentType As String) As String
            Dim ct As String = contentType.ToLowerInvariant()
            For i As Integer = 0 To Types.Length - 1 Step 2
                If ct.StartsWith(Types(i + 1)) Then Return Types(i)
            Next
            Return If(ct.Contains("javascript"), ".js", "")
        End Function

        Private Shared Function Nodes(doc As Hap.HtmlDocument, xpath As String) As List(Of Hap.HtmlNode)
            Dim found As Hap.HtmlNodeCollection = doc.DocumentNode.SelectNodes(xpath)
            Return If(found Is Nothing, New List(Of Hap.HtmlNode), found.ToList())
        End Function

    End Class

End Namespace
