Imports Rss
Imports System.Data.OleDb
Module modRSS
    ''' <summary>
    ''' Stores a channel's new items under the RSSFeeds row whose Address matches. That row must
    ''' already exist, or the call stores nothing.
    ''' </summary>
    Public Sub RSSItems2Database(ByVal rssCh As RSSChannel1)
        Dim icmd As New OleDbCommand, i As Integer = 0, feedId As Integer = 0
        Dim fcmd As New OleDbCommand
        Dim iRows As Integer
        Dim newFeed As OleDbCommand = New OleDbCommand
        Dim feedCMD As New OleDbCommand
        Dim itemCMD As New OleDbCommand
        Dim icnn As New OleDbConnection
        Try
            icnn.ConnectionString = My.Settings.HydraDBConnectionString
            icnn.Open()
            icmd.Connection = icnn
            icmd.CommandText = "SELECT * FROM RSSFeeds WHERE Address = ?"
            icmd.Parameters.AddWithValue("@Address", If(rssCh.Address, ""))
            feedId = icmd.ExecuteScalar()
            ' ExecuteScalar gives the first column of the first row. With no feed at this address
            ' it returns Nothing, which converts to 0, so nothing is stored.
            If feedId <= 0 Then Exit Sub
            For i = 1 To rssCh.Items.Count
                Dim ri As RssItem1 = rssCh.Items.Item(i)
                Dim iCount As Integer
                ' Items are deduplicated by url across all feeds. An item whose url is already
                ' stored is skipped, not updated. A null url is stored as "", so after the first
                ' such item every later item with no url is skipped.
                itemCMD.CommandText = "SELECT COUNT(url) FROM RSSItems WHERE url = ?;"
                itemCMD.Parameters.Clear()
                itemCMD.Parameters.AddWithValue("@url", If(ri.URL, ""))
                itemCMD.Connection = icnn
                iCount = itemCMD.ExecuteScalar
                If iCount = 0 Then
                    Dim Author, category, Comment, Description, Guid, ItemURL, PubDate, Source, title, DateAdded, afeed, read, fv As String
                    Dim Checked As Boolean
                    Dim fid As Integer
                    Author = DbText(ri.Author)
                    category = DbText(ri.Category)
                    Comment = DbText(ri.Comment)
                    Description = DbText(ri.Description)
                    Guid = DbText(ri.GUID)
                    ItemURL = DbText(ri.URL)
                    PubDate = DbText(ri.PubDate.ToString)
                    Source = DbText(ri.Source)
                    title = DbText(ri.Title)
                    DateAdded = DbText(ri.DateAdded.ToString)
                    Checked = ri.Checked
                    ' New items always start unread as "F"; MarkItemAsRead sets "T".
                    read = "F"
                    fid = feedId
                    feedCMD.Connection = icnn
                    ' OleDb binds ? placeholders by position and ignores parameter names. The
                    ' AddWithValue calls below must stay in the same order as this column list.
                    feedCMD.CommandText = "INSERT INTO RSSItems ([Author],[Category],[Comment],[Description],[GUID],[url],[PubDate],[Source],[Title],[DateAdded],[checked],[read],[RSSFeedID]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?)"
                    feedCMD.Parameters.Clear()
                    feedCMD.Parameters.AddWithValue("@Author", Author)
                    feedCMD.Parameters.AddWithValue("@Category", category)
                    feedCMD.Parameters.AddWithValue("@Comment", Comment)
                    feedCMD.Parameters.AddWithValue("@Description", Description)
                    feedCMD.Parameters.AddWithValue("@GUID", Guid)
                    feedCMD.Parameters.AddWithValue("@url", ItemURL)
                    feedCMD.Parameters.AddWithValue("@PubDate", PubDate)
                    feedCMD.Parameters.AddWithValue("@Source", Source)
                    feedCMD.Parameters.AddWithValue("@Title", title)
                    feedCMD.Parameters.AddWithValue("@DateAdded", DateAdded)
                    feedCMD.Parameters.AddWithValue("@checked", Checked)
                    feedCMD.Parameters.AddWithValue("@read", read)
                    feedCMD.Parameters.AddWithValue("@RSSFeedID", fid)
                    ' There is no transaction. Items inserted before an error stay in the table,
                    ' and the Catch hides the error.
                    feedCMD.ExecuteNonQuery()
                End If

            Next
        Catch ex As Exception
        Finally
            icnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds a channel to RSSFeeds only when no feed has the same Title. A feed whose title already
    ''' exists is left unchanged, and none of its items are stored by this call.
    ''' </summary>
    Public Sub RSSFeed2Database(ByVal rssCh As RSSChannel1, ByVal ItemsToKeep As Integer)
        Dim icmd As New OleDbCommand, i As Integer = 0, feedId As Integer = 0
        Dim fcmd As New OleDbCommand
        Dim iRows As Integer
        Dim newFeed As OleDbCommand = New OleDbCommand
        Dim feedCMD As New OleDbCommand
        Dim itemCMD As New OleDbCommand
        Dim icnn As New OleDbConnection
        Try
            icnn.ConnectionString = My.Settings.HydraDBConnectionString
            icnn.Open()
            icmd.Connection = icnn
            icmd.CommandText = "SELECT * FROM RSSFeeds WHERE Title = ?"
            icmd.Parameters.AddWithValue("@Title", If(rssCh.Title, ""))
            feedId = icmd.ExecuteScalar()
            ' A missing title gives Nothing from ExecuteScalar, which becomes 0 and takes this
            ' branch.
            If feedId <= 0 Then
                'Add channel to RSS Feeds
                Dim address, categories, cloud, copyright, description, docs, downloadEnclosures, imageUrl, language, lastBuildDate, live, password, pubDate, rating, scheduleenclosures, skipDays, skipHours, textInput, timeToLive, title, Type, userName, webMaster, rLink As String
                Dim downloadEncvalue As Boolean, liveValue As Boolean, TimeToLiveValue, typevalue As Integer
                'For each property in the Rss Channel, add it as a parameter to the Insert Into Statement
                address = DbText(rssCh.Address)
                categories = DbText(rssCh.Categories)
                cloud = DbText(rssCh.Cloud)
                copyright = DbText(rssCh.Copyright)
                description = DbText(rssCh.Description)
                docs = DbText(rssCh.Docs)

                downloadEncvalue = rssCh.DownloadEnclosures

                imageUrl = DbText(rssCh.ImageUrl)
                language = DbText(rssCh.Language)
                lastBuildDate = DbText(rssCh.LastBuildDate)
                liveValue = rssCh.Live
                password = DbText(rssCh.Password)
                pubDate = DbText(rssCh.PubDate)
                rating = DbText(rssCh.rating)
                scheduleenclosures = DbText(rssCh.ScheduleEnclosures)
                skipDays = DbText(rssCh.Skipdays)
                skipHours = DbText(rssCh.SkipHours)
                textInput = DbText(rssCh.TextInput)
                TimeToLiveValue = rssCh.TimeToLive
                title = DbText(rssCh.Title)
                typevalue = rssCh.Type
                userName = DbText(rssCh.Username)

                webMaster = DbText(rssCh.Webmaster)
                rLink = DbText(rssCh.Link)

                fcmd.Connection = icnn
                ' There are 25 placeholders, bound by position, so the AddWithValue calls below
                ' must keep this column order.
                fcmd.CommandText = "INSERT INTO RSSFeeds ([Link],[Address],[Categories],[Cloud],[Copyright],[description],[docs],[DownloadEnclosures],[Imageurl],[language],[LastBuildDate],[Live],[Password],[Pubdate],[rating],[ScheduleEnclosures],[SkipDays],[SkipHours],[TextInput],[Timetolive],[Title],[Type],[Username],[Webmaster],[KeepItems]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                fcmd.Parameters.Clear()
                fcmd.Parameters.AddWithValue("@Link", rLink)
                fcmd.Parameters.AddWithValue("@Address", address)
                fcmd.Parameters.AddWithValue("@Categories", categories)
                fcmd.Parameters.AddWithValue("@Cloud", cloud)
                fcmd.Parameters.AddWithValue("@Copyright", copyright)
                fcmd.Parameters.AddWithValue("@description", description)
                fcmd.Parameters.AddWithValue("@docs", docs)
                fcmd.Parameters.AddWithValue("@DownloadEnclosures", downloadEncvalue)
                fcmd.Parameters.AddWithValue("@Imageurl", imageUrl)
                fcmd.Parameters.AddWithValue("@language", language)
                fcmd.Parameters.AddWithValue("@LastBuildDate", lastBuildDate)
                fcmd.Parameters.AddWithValue("@Live", liveValue)
                fcmd.Parameters.AddWithValue("@Password", password)
                fcmd.Parameters.AddWithValue("@Pubdate", pubDate)
                fcmd.Parameters.AddWithValue("@rating", rating)
                fcmd.Parameters.AddWithValue("@ScheduleEnclosures", scheduleenclosures)
                fcmd.Parameters.AddWithValue("@SkipDays", skipDays)
                fcmd.Parameters.AddWithValue("@SkipHours", skipHours)
                fcmd.Parameters.AddWithValue("@TextInput", textInput)
                fcmd.Parameters.AddWithValue("@Timetolive", TimeToLiveValue)
                fcmd.Parameters.AddWithValue("@Title", title)
                fcmd.Parameters.AddWithValue("@Type", typevalue)
                fcmd.Parameters.AddWithValue("@Username", userName)
                fcmd.Parameters.AddWithValue("@Webmaster", webMaster)
                ' ItemsToKeep is stored as KeepItems.
                fcmd.Parameters.AddWithValue("@KeepItems", ItemsToKeep)
                fcmd.ExecuteNonQuery()
                ' Runs after the feed insert, because RSSItems2Database finds the feed id by
                ' Address and would otherwise find no row.
                RSSItems2Database(rssCh)
            End If
        Catch ex As Exception
        Finally
            icnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Doubles single quotes for use inside a quoted SQL literal, for example O'Brien becomes
    ''' O''Brien. Nothing becomes "".
    ''' </summary>
    Public Function PrepString(ByVal s As String) As String
        If s Is Nothing Then s = ""
        Return s.Replace("'", "''")

    End Function

    ''' <summary>
    ''' Maps Nothing to "" so every text parameter gets a string value.
    ''' </summary>
    Private Function DbText(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s
    End Function

    Public Sub DownloadRSS(ByVal url As String)
        ' Any failing statement is skipped and the next one runs. For example, a channel with no
        ' image url leaves ImageUrl unset, and the rest is still filled.
        On Error Resume Next
        Dim rssf As RssFeed = RssFeed.Read(url)
        For i As Integer = 0 To (rssf.Channels.Count - 1)
            Dim rssc As RssChannel = rssf.Channels.Item(i)
            Dim rsscRSS As New RSSChannel1
            With rsscRSS
                ' The address is the key RSSItems2Database uses to find the stored feed.
                .Address = url
                .Link = rssc.Link.ToString
                Dim cat As RssCategory
                For Each cat In rssc.Categories
                    ' Categories become one string of "[domain|name]" pairs, for example
                    ' "[a|x][b|y]".
                    .Categories = .Categories & "[" & cat.Domain & "|" & cat.Name & "]"
                Next
                .Copyright = rssc.Copyright
                .Description = rssc.Description
                .Docs = rssc.Docs

                .ImageUrl = rssc.Image.Url.ToString
                Dim rssitem As RssItem
                For Each rssitem In rssc.Items
                    Dim rssitm As New RssItem1
                    rssitm.Author = rssitem.Author
                    rssitm.Comment = rssitem.Comments
                    rssitm.DateAdded = DateTime.Now
                    rssitm.Description = rssitem.Description
                    ' GUID is stored as "name|permalink".
                    rssitm.GUID = rssitem.Guid.Name & "|" & rssitem.Guid.PermaLink.ToString
                    rssitm.Description = rssitem.Description
                    rssitm.PubDate = rssitem.PubDate
                    rssitm.Title = rssitem.Title
                    rssitm.URL = rssitem.Link.ToString

                    .Items.Add(rssitm)
                Next
                .Language = rssc.Language
                .LastBuildDate = rssc.LastBuildDate
                .Live = True
                .PubDate = rssc.PubDate
                .rating = rssc.Rating
                .TimeToLive = rssc.TimeToLive
                .Title = rssc.Title

                .Webmaster = rssc.WebMaster
                ' Only items are written here, so the feed must already be stored under this url.
                RSSItems2Database(rsscRSS)
            End With
        Next
    End Sub
    ''' <summary>
    ''' Loads a stored feed and all its items by address. When no feed has this address, the
    ''' function ends without Return and the caller gets Nothing.
    ''' </summary>
    Public Function getFeed(ByVal url As String) As RSSChannel1
        Dim feed As New RSSChannel1
        Dim cmd As New OleDbCommand
        Dim icmd As New OleDbCommand
        Dim cnn As New OleDbConnection
        Dim dr As OleDbDataReader
        On Error Resume Next
        cnn.ConnectionString = My.Settings.HydraDBConnectionString
        cnn.Open()
        If cnn.State <> System.Data.ConnectionState.Open Then Return Nothing
        cmd.Connection = cnn
        cmd.CommandText = "SELECT * FROM RSSFeeds WHERE Address = ?"
        cmd.Parameters.AddWithValue("@Address", If(url, ""))
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            dr.Read()
            feed.Link = dr.Item("Link").ToString
            feed.Address = dr.Item("Address").ToString
            feed.Categories = dr.Item("Categories").ToString
            feed.Cloud = dr.Item("Cloud").ToString
            feed.Copyright = dr.Item("copyright").ToString
            feed.Description = dr.Item("Description").ToString
            feed.Docs = dr.Item("Docs").ToString
            feed.DownloadEnclosures = dr.Item("DownloadEnclosures")
            feed.ImageUrl = dr.Item("ImageUrl").ToString
            feed.Language = dr.Item("Language").ToString
            feed.LastBuildDate = dr.Item("LastBuildDate").ToString
            feed.Password = dr.Item("Password").ToString
            feed.PubDate = dr.Item("PubDate").ToString
            feed.rating = dr.Item("rating").ToString
            feed.ScheduleEnclosures = dr.Item("Scheduleenclosures").ToString
            feed.Skipdays = dr.Item("SkipDays").ToString
            feed.SkipHours = dr.Item("skipHours").ToString
            ' A null column reads as "" through ToString. In that case TimeToLive keeps its
            ' default.
            If dr.Item("TimeToLive").ToString <> "" Then feed.TimeToLive = dr.Item("TimeToLive")
            feed.Title = dr.Item("Title").ToString
            feed.Type = dr.Item("Type").ToString
            feed.Username = dr.Item("Username").ToString
            feed.Webmaster = dr.Item("Webmaster").ToString

            Dim id As Integer = dr.Item("RSSId")

            Dim itemdr As OleDbDataReader
            With feed
                icmd.Connection = cnn
                ' id comes from the Integer RSSId column, so the concatenated text holds only a
                ' number.
                icmd.CommandText = "SELECT * FROM RSSItems WHERE RSSFeedID = " & id
                itemdr = icmd.ExecuteReader
                Do Until itemdr.Read = False
                    Dim newItem As New RssItem1
                    newItem.Author = itemdr.Item("Author").ToString
                    newItem.Category = itemdr.Item("Category").ToString
                    newItem.Checked = itemdr.Item("checked")
                    newItem.Comment = itemdr.Item("comment").ToString
                    newItem.DateAdded = itemdr.Item("DateAdded").ToString
                    newItem.Description = itemdr.Item("Description").ToString
                    newItem.GUID = itemdr.Item("GUID").ToString
                    newItem.PubDate = itemdr.Item("PubDate").ToString
                    newItem.read = itemdr.Item("read").ToString
                    newItem.Source = itemdr.Item("Source").ToString
                    newItem.Title = itemdr.Item("Title").ToString
                    newItem.URL = itemdr.Item("url").ToString
                    .Items.Add(newItem)
                Loop

            End With

            Return feed
        Else
            cnn.Close()
        End If


    End Function
    Public Function getVirtualFeed(ByVal FlagID As Integer) As RSSChannel1
        Dim feed As New RSSChannel1
        Dim cmd As New OleDbCommand
        Dim icmd As New OleDbCommand
        Dim cnn As New OleDbConnection
        Dim dr As OleDbDataReader

        On Error Resume Next
        'strip out flag name from TreeNode Text
        Dim selectednode = HydraMain.treeRSSVirtual.SelectedNode.Text
        ' The flag name is the node text before the first "/", for example "Important/12" gives
        ' "Important".
        Dim nodeParts() As String = selectednode.Split("/")
        cnn.ConnectionString = My.Settings.HydraDBConnectionString
        cnn.Open()
        If cnn.State <> System.Data.ConnectionState.Open Then Return Nothing
        cmd.Connection = cnn
        cmd.CommandText = "SELECT * FROM RSSVirtual WHERE FlagName = ?"
        cmd.Parameters.AddWithValue("@FlagName", If(nodeParts(0), ""))
        dr = cmd.ExecuteReader
        ' When no RSSVirtual row has this flag name, the function returns Nothing.
        If dr.HasRows Then
            feed.Link = ""
            feed.Address = ""
            feed.Categories = ""
            feed.Cloud = ""
            feed.Copyright = ""
            feed.Description = ""
            feed.Docs = ""
            feed.DownloadEnclosures = ""
            feed.ImageUrl = ""
            feed.Language = ""
            feed.LastBuildDate = ""
            feed.Password = ""
            feed.PubDate = ""
            feed.rating = ""
            feed.ScheduleEnclosures = ""
            feed.Skipdays = ""
            feed.SkipHours = ""
            feed.TimeToLive = 0
            ' A virtual feed has no channel data of its own; its Title holds the FlagID as text.
            feed.Title = FlagID
            feed.Type = ""
            feed.Username = ""
            feed.Webmaster = ""
            Dim itemdr As OleDbDataReader
            dr = cmd.ExecuteReader
            Do Until dr.Read = False
                Dim newItem As New RssItem1
                newItem.Author = dr.Item("Author").ToString
                newItem.Category = dr.Item("Category").ToString
                newItem.Checked = dr.Item("checked")
                newItem.Comment = dr.Item("comment").ToString
                newItem.DateAdded = dr.Item("DateAdded").ToString
                newItem.Description = dr.Item("Description").ToString
                newItem.GUID = dr.Item("GUID").ToString
                newItem.PubDate = dr.Item("PubDate").ToString
                newItem.read = dr.Item("read").ToString
                newItem.Source = dr.Item("Source").ToString
                newItem.Title = dr.Item("Title").ToString
                newItem.URL = dr.Item("url").ToString
                feed.Items.Add(newItem)
            Loop
            Return feed
        End If


    End Function
    Public Sub MarkItemAsRead(ByVal title As String, ByVal url As String)
        Dim uCmd As New OleDbCommand
        Dim cnn As New OleDbConnection
        Try
            Dim bread As String = "T"

            cnn.ConnectionString = My.Settings.HydraDBConnectionString
            cnn.Open()
            uCmd.Connection = cnn
            ' Matches on Title alone, so every item with this title is marked read, in any feed.
            uCmd.CommandText = "UPDATE RSSItems SET RSSItems.read = 'T' WHERE (RSSItems.Title = ?);"
            uCmd.Parameters.AddWithValue("@Title", If(title, ""))
            uCmd.ExecuteNonQuery()

        Catch ex As Exception

        Finally
            cnn.Close()
        End Try
    End Sub
    Public Sub MarkItemAsUnRead(ByVal title As String, ByVal url As String)
        Dim uCmd As New OleDbCommand
        Dim cnn As New OleDbConnection
        Try
            cnn.ConnectionString = My.Settings.HydraDBConnectionString
            cnn.Open()
            uCmd.Connection = cnn
            uCmd.CommandText = "UPDATE RSSItems SET read = 'F' WHERE URL = ? AND Title = ?;"
            ' Parameters follow the placeholder order: URL first, then Title.
            uCmd.Parameters.AddWithValue("@URL", If(url, ""))
            uCmd.Parameters.AddWithValue("@Title", If(title, ""))
            uCmd.ExecuteNonQuery()

        Catch ex As Exception

        Finally
            cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a channel in memory only; nothing is written to the database. The Return sits inside
    ''' the loop, so only the first channel of the feed is returned. A feed with no channels gives
    ''' Nothing.
    ''' </summary>
    Public Function FillChannel(ByVal url As String, Optional ByVal FeedType As Integer = 1, Optional ByVal username As String = "", Optional ByVal Password As String = "", Optional ByVal refresh As Integer = 60) As RSSChannel1
        On Error Resume Next
        Dim rssf As RssFeed = RssFeed.Read(url)
        For i As Integer = 0 To (rssf.Channels.Count - 1)
            Dim rssc As RssChannel = rssf.Channels.Item(i)
            Dim rsscRSS As New RSSChannel1
            With rsscRSS

                .Address = url
                .Link = PrepString(rssc.Link.ToString)
                Dim cat As RssCategory
                For Each cat In rssc.Categories
                    .Categories = .Categories & "[" & PrepString(cat.Domain.ToString) & "|" & PrepString(cat.Name.ToString) & "]"
                Next
                .Copyright = PrepString(rssc.Copyright.ToString)
                .Description = PrepString(rssc.Description.ToString)
                .Docs = ""
                ' When the image has no url, ImageUrl is left unset.
                If IsNothing(rssc.Image.Url) = True Then
                Else
                    .ImageUrl = PrepString(rssc.Image.Url.ToString)
                End If

                Dim rssitem As RssItem
                For Each rssitem In rssc.Items
                    Dim rssitm As New RssItem1
                    rssitm.Author = PrepString(rssitem.Author.ToString)
                    rssitm.Comment = PrepString(rssitem.Comments.ToString)
                    ' DateAdded is the download time, not a date taken from the feed.
                    rssitm.DateAdded = DateTime.Now.ToString
                    rssitm.Description = PrepString(rssitem.Description.ToString)
                    rssitm.PubDate = PrepString(rssitem.PubDate.ToString)
                    rssitm.Title = PrepString(rssitem.Title.ToString)
                    rssitm.URL = PrepString(rssitem.Link.ToString)
                    .Items.Add(rssitm)
                Next
                .Language = PrepString(rssc.Language.ToString)
                .LastBuildDate = PrepString(rssc.LastBuildDate.ToString)
                .Live = True
                .PubDate = PrepString(rssc.PubDate.ToString)
                .rating = PrepString(rssc.Rating.ToString)
                .Username = PrepString(username)
                .Password = PrepString(Password)
                ' TimeToLive takes the refresh argument (default 60), not the feed's own value.
                .TimeToLive = refresh
                .Title = PrepString(rssc.Title.ToString)
                .Webmaster = PrepString(rssc.WebMaster.ToString)
                ' Type records FeedType, default 1.
                .Type = FeedType

                Return rsscRSS
            End With
        Next
    End Function
    ''' <summary>
    ''' Inserts a FeedTypes row and returns its new id. Any error is swallowed and the result is
    ''' then 0.
    ''' </summary>
    Public Function AddNewRSSCategory(ByVal description As String) As Integer
        Dim cnn As New OleDbConnection
        Dim cmd As New OleDbCommand
        Try
            cnn.ConnectionString = My.Settings.HydraDBConnectionString
            cnn.Open()
            cmd.Connection = cnn
            cmd.CommandText = "INSERT INTO FeedTypes ([Description]) VALUES (?)"
            cmd.Parameters.AddWithValue("@Description", If(description, ""))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            ' @@IDENTITY is per connection, so it has to run on this same open connection right
            ' after the insert.
            cmd.CommandText = "SELECT @@IDENTITY"
            ' The id is read as Long, then narrowed by CInt. A value above Integer.MaxValue
            ' throws, and the result is 0.
            Return CInt(Long.Parse(cmd.ExecuteScalar.ToString))
        Catch
        Finally
            cnn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Converts an Atom file with atomtorss2.xslt and returns the path of the RSS output. Every
    ''' call writes the same RSSFromAtom.xml and replaces the previous result. On any error it
    ''' returns Nothing.
    ''' </summary>
    Public Function Atom2RSS(ByVal AtomPath As String) As String
        Try
            Dim excx As New Mvp.Xml.Exslt.ExsltTransform
            Dim optionFile As String = "RSSFromAtom.xml"
            excx.SupportedFunctions = Mvp.Xml.Exslt.ExsltFunctionNamespace.All
            ' One output document only; the stylesheet cannot write extra files.
            excx.MultiOutput = False
            excx.Load(Application.StartupPath & "\RSS\xslt\" & "atomtorss2.xslt")
            excx.Transform(AtomPath, Application.StartupPath & "\RSS\xslt\" & optionFile)
            Return Application.StartupPath & "\RSS\xslt\" & optionFile
        Catch
        End Try
    End Function

End Module
