Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

' The RSS jobs through the program's own forms and handlers, on a fresh HydraDB in a
' temporary folder and feeds served by an HttpListener on 127.0.0.1.
Public Class RssTests
    Implements IDisposable

    Private ReadOnly dataDir As String = Path.Combine(Path.GetTempPath(), "hydra-rss-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly listener As New HttpListener
    Private ReadOnly feeds As New Dictionary(Of String, String)
    Private ReadOnly baseUrl As String

    Public Sub New()
        Directory.CreateDirectory(dataDir)
        AppDomain.CurrentDomain.SetData("DataDirectory", dataDir)
        Dim port As Integer = New Random().Next(20000, 60000)
        baseUrl = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(baseUrl)
        listener.Start()
        listener.BeginGetContext(AddressOf Serve, Nothing)
        feeds("news.xml") = NewsFeed(3)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Try
            Directory.Delete(dataDir, True)
        Catch
        End Try
    End Sub

    ' Answers one request and waits for the next (no thread is left blocked when the listener closes).
    Private Sub Serve(ByVal ar As IAsyncResult)
        Try
            Dim ctx As HttpListenerContext = listener.EndGetContext(ar)
            listener.BeginGetContext(AddressOf Serve, Nothing)
            Dim name As String = ctx.Request.Url.AbsolutePath.TrimStart("/"c)
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(If(feeds.ContainsKey(name), feeds(name), ""))
            ctx.Response.StatusCode = If(feeds.ContainsKey(name), 200, 404)
            ctx.Response.ContentType = "application/rss+xml"
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        Catch
        End Try
    End Sub

    Private Function NewsFeed(ByVal count As Integer) As String
        Dim items As New Text.StringBuilder
        For i As Integer = 1 To count
            items.AppendFormat("<item><title>Story {0}</title><link>{1}s{0}.html</link><description>Text of &lt;b&gt;story {0}&lt;/b&gt;</description><author>a{0}@example.org</author></item>", i, baseUrl)
        Next
        Return "<?xml version=""1.0""?><rss version=""2.0""><channel><title>Local News</title><link>" & baseUrl & "</link><description>Loopback news</description>" & items.ToString() & "</channel></rss>"
    End Function

    Private Function Url(ByVal name As String) As String
        Return baseUrl & name
    End Function

    Private Shared Function Query(ByVal sql As String) As List(Of String)
        ' One column a row (several joined with || '|' ||).
        Dim rows As New List(Of String)
        ' The program's OleDb replacement (its type names clash with System.Data's here).
        Dim oledb As Assembly = GetType(Hydra.Globales).Assembly
        Dim cn As Object = Activator.CreateInstance(oledb.GetType("System.Data.OleDb.OleDbConnection"), Hydra.My.MySettings.Default.HydraDBConnectionString)
        cn.Open()
        Dim cmd As Object = Activator.CreateInstance(oledb.GetType("System.Data.OleDb.OleDbCommand"))
        cmd.Connection = cn
        cmd.CommandText = sql
        Dim rd As Object = cmd.ExecuteReader()
        While rd.Read()
            rows.Add(rd.Item(0).ToString())
        End While
        rd.Close()
        cn.Close()
        Return rows
    End Function

    ' Subscribes as RSSAddFeed's Save does (the program's FillChannel + RSSFeed2Database).
    Private Sub Subscribe(ByVal name As String, ByVal keep As Integer)
        Hydra.modRSS.RSSFeed2Database(Hydra.modRSS.FillChannel(Url(name), 1, "", "", 60), keep)
    End Sub

    ' A DotNetBar item is clicked as its host does (its OnClick raises Click).
    Private Shared Sub ClickItem(ByVal item As Object)
        item.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub AnswerNextBox(ByVal text As String)
        Dim answer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        For Each b In box.Controls.OfType(Of Button)().Where(Function(x) x.Text = text).ToList()
                                            answer.Stop()
                                            b.PerformClick()
                                        Next
                                    Next
                                End Sub
        answer.Start()
    End Sub

    Private Shared Sub WaitForRefresh(ByVal hm As Hydra.HydraMain)
        Dim until As DateTime = Now.AddSeconds(20)
        While hm.BackgroundWorker1.IsBusy AndAlso Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Private Shared Function Main() As Hydra.HydraMain
        Return Hydra.My.MyProject.Forms.HydraMain
    End Function

    ' The add dialog reads the feed's title, keeps itself open and says why on a non-numeric refresh, and on
    ' Save stores the feed and its items under a new category and adds it to the feed tree.
    <Fact>
    Public Sub SubscribeUnderANewCategory()
        Using dlg As New Hydra.RSSAddFeed("Tech", Url("news.xml"))
            dlg.Show()
            Application.DoEvents()
            Assert.Equal("Local News", dlg.txRssFeedDescription.Text)
            dlg.txRefresh.Text = "soon"
            dlg.txKeepItems.Text = "2"
            AnswerNextBox("OK")
            dlg.btnSave.PerformClick()
            Assert.True(dlg.Visible)
            Assert.Empty(Query("SELECT Title FROM RSSFeeds"))
            dlg.txRefresh.Text = "30"
            dlg.btnSave.PerformClick()
            Assert.False(dlg.Visible)
        End Using
        Assert.Equal({"Local News|" & Url("news.xml") & "|30|2|2"}, Query("SELECT Title || '|' || Address || '|' || TimeToLive || '|' || KeepItems || '|' || Type FROM RSSFeeds").ToArray())
        Assert.Contains("2|Tech", Query("SELECT FeedTypeID || '|' || Description FROM FeedTypes"))
        Assert.Equal(3, Query("SELECT Title FROM RSSItems").Count)
        Dim tech As TreeNode = Main().treeRSS.Nodes.Cast(Of TreeNode)().Last(Function(n) n.Text = "Tech")
        Assert.Equal(Url("news.xml"), tech.Nodes(0).ToolTipText)
    End Sub

    ' The reader lists the items with the unread count; selecting one marks it read and renders
    ' it with the template into <template folder>\<title>.htm; next/last move on and mark the item they
    ' show read (not the one shown before); a read item is marked unread again; closing deletes the
    ' rendered files.
    <Fact>
    Public Sub ReadAFeedInTheReaderTab()
        Subscribe("news.xml", 10)
        Dim folder As String = Path.Combine(dataDir, "Classic") & "/"
        Directory.CreateDirectory(folder)
        Main().RSSTemplate = folder
        Dim reader As New Hydra.frmRSS(Url("news.xml"), "RSS")
        reader.Show()
        Application.DoEvents()
        ' The shipped template, as the program finds it beside itself (the test host lives elsewhere).
        reader.GetType().GetField("curTemplate", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(reader, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RSS", "Reader Templates", "Classic", "classic.htm"))
        Assert.Equal(3, reader.ListView1.Items.Count)
        Assert.Equal("3", reader.Unread.Text)
        reader.ListView1.Items(0).Focused = True
        reader.ListView1.Items(0).Selected = True
        Application.DoEvents()
        Assert.Equal("2", reader.Unread.Text)
        Assert.Equal({"Story 1|T", "Story 2|F", "Story 3|F"}, Query("SELECT Title || '|' || read FROM RSSItems ORDER BY ItemID").ToArray())
        Dim page As String = File.ReadAllText(folder & "Story1.htm")
        Assert.Contains("Story 1", page)
        Assert.Contains("<b>story 1</b>", page)
        ClickItem(reader.btnLastItem)
        Assert.Contains("<b>story 3</b>", File.ReadAllText(folder & "Story3.htm"))
        Assert.Equal({"Story 1|T", "Story 2|F", "Story 3|T"}, Query("SELECT Title || '|' || read FROM RSSItems ORDER BY ItemID").ToArray())
        Assert.Equal("1", reader.Unread.Text)
        Assert.True(reader.ListView1.Items(2).Checked)
        reader.ListView1.Items(0).Focused = True
        ClickItem(reader.GetType().GetProperty("btnMarkRead", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(reader))
        Assert.Equal("Story 1|F", Query("SELECT Title || '|' || read FROM RSSItems ORDER BY ItemID")(0))
        ' "Add to favorites" on an item offers it in the favorites dialog.
        Dim offered As String = Nothing
        TabsTests.WithDialogs(Sub(f)
                                  Dim fm = CType(f, Hydra.FavoritesManager)
                                  offered = fm.txTitle.Text & "|" & fm.txUrl.Text
                                  f.Close()
                              End Sub, Sub() ClickItem(reader.btnAddRSSUrlToFavorites))
        Assert.Equal("Story 1|" & Url("s1.html"), offered)
        reader.Close()
        Assert.False(File.Exists(folder & "Story1.htm"))
    End Sub

    ' "Update all" downloads every subscribed feed in the background, adds the new items and
    ' trims each feed to its newest KeepItems; the tray balloon tells of each feed updated.
    <Fact>
    Public Sub UpdateAllAddsNewItemsAndKeepsTheNewest()
        Subscribe("news.xml", 2)
        Assert.Equal(3, Query("SELECT ItemID FROM RSSItems").Count)
        feeds("news.xml") = NewsFeed(4)
        Dim hm As Hydra.HydraMain = Main()
        hm.rssFeeds.Clear()
        hm.rssFeeds.Add(Url("news.xml"))
        hm.notIcon.BalloonTipText = ""
        ' The program's main window has its handle, so the workers can hand the balloon to its thread.
        Dim window As IntPtr = hm.Handle
        ClickItem(hm.bbtnUpdateAllRSS)
        WaitForRefresh(hm)
        Application.DoEvents()
        Assert.Equal({"Story 3", "Story 4"}, Query("SELECT Title FROM RSSItems ORDER BY ItemID").ToArray())
        ' The balloon is a window: it is drawn only when made on the main window's thread (this one).
        Dim balloon As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType().Name = "BalloonWindow" AndAlso Not f.InvokeRequired)
        balloon.Close()
        Assert.Equal("Updating " & Url("news.xml"), balloon.Text)
    End Sub

    ' Catch up marks every item of the selected feed read; the channel properties save refresh
    ' and keep; a flag made in the flags editor shows its flagged item in the virtual folder;
    ' unsubscribing (answered Yes) removes the feed and its items.
    <Fact>
    Public Sub OrganiseFeeds()
        Subscribe("news.xml", 10)
        Dim hm As Hydra.HydraMain = Main()
        hm.treeRSS.Nodes.Clear()
        Dim cat As TreeNode = hm.treeRSS.Nodes.Add("Business")
        Dim feedNode As TreeNode = cat.Nodes.Add("Local News")
        feedNode.ToolTipText = Url("news.xml")
        hm.treeRSS.SelectedNode = feedNode
        ClickItem(hm.btnCatchUpRSS)
        Assert.Equal({"T"}, Query("SELECT DISTINCT read FROM RSSItems").ToArray())

        Using props As New Hydra.RSSChannelProperties(Url("news.xml"))
            props.Show()
            Assert.Equal("Local News", props.txTitle.Text)
            props.txRefreshInterval.Text = "15"
            props.txKeepLast.Text = "5"
            props.btnUpdate.PerformClick()
        End Using
        Assert.Equal({"15|5"}, Query("SELECT TimeToLive || '|' || KeepItems FROM RSSFeeds").ToArray())
        ' A stored row with an empty column: the properties say why their fields stay blank.
        Query("UPDATE RSSFeeds SET Copyright = NULL")
        Using props As New Hydra.RSSChannelProperties(Url("news.xml"))
            Assert.Equal(1, ProfileFolder.Answer("OK", Sub() props.Show()))
        End Using

        Using flags As New Hydra.RSSAddFlags
            flags.Show()
            flags.txFlagName.Text = "Later"
            flags.btnAdd.PerformClick()
        End Using
        Dim reader As New Hydra.frmRSS(Url("news.xml"), "RSS")
        reader.Show()
        reader.ListView1.Items(1).Selected = True
        ClickItem(reader.btnSetFlag.SubItems(0))
        reader.Close()
        hm.LoadRSS()
        WaitForRefresh(hm)
        hm.treeRSSVirtual.SelectedNode = hm.treeRSSVirtual.Nodes(0)
        Assert.Equal("Later/1", hm.treeRSSVirtual.Nodes(0).Text)
        Dim virtualFeed = Hydra.modRSS.getVirtualFeed(CInt(hm.treeRSSVirtual.Nodes(0).Tag))
        Assert.Equal("Story 2", virtualFeed.Items(1).Title)

        hm.treeRSS.SelectedNode = hm.treeRSS.Nodes(0).Nodes(0)
        AnswerNextBox("Yes")
        ClickItem(hm.btnDeleteChannel)
        Assert.Empty(Query("SELECT * FROM RSSFeeds"))
        Assert.Empty(Query("SELECT * FROM RSSItems"))
    End Sub

    ' The flags reader (opened from the Flags tree) renders a flagged item into the folder of the
    ' chosen template and deletes it on close; a chosen template that is no longer listed gives the first.
    <Fact>
    Public Sub FlagsReaderRendersIntoTheChosenTemplatesFolder()
        Subscribe("news.xml", 10)
        ' Two templates of its own beside the program (the folder it makes is removed at the end).
        Dim name As String = "t" & Guid.NewGuid().ToString("N")
        Dim templates As String = Path.Combine(Application.StartupPath, "RSS", "Reader Templates")
        Dim made As String = {Path.Combine(Application.StartupPath, "RSS"), templates, Path.Combine(templates, name)}.First(Function(d) Not Directory.Exists(d))
        Dim hm As Hydra.HydraMain = TabsTests.Main ' shown, as the reader's MDI parent is
        Dim chosen As String = hm.chosentemplate
        Try
            Query("DELETE FROM RSSTemplates")
            For Each t In {"First", "Plain"}
                Directory.CreateDirectory(Path.Combine(templates, name, t))
                File.WriteAllText(Path.Combine(templates, name, t, "t.htm"), "<h1>[ItemTitle]</h1>")
                Query("INSERT INTO RSSTemplates (TemplateName, TemplatePath) VALUES ('" & t & "', '" & name & "\" & t & "\t.htm')")
            Next
            Query("INSERT INTO FeedFlags (FlagName) VALUES ('Later')")
            Query("INSERT INTO RSSFlags (ItemID, FlagID) VALUES (2, 1)")
            hm.treeRSSVirtual.Nodes.Clear()
            Dim flag As TreeNode = hm.treeRSSVirtual.Nodes.Add("Later/1")
            flag.Tag = 1
            hm.treeRSSVirtual.SelectedNode = flag
            For Each choice In {"Plain|Plain", "Gone|First"}
                hm.chosentemplate = choice.Split("|"c)(0)
                Dim page As String = Path.Combine(templates, name, choice.Split("|"c)(1), "Story2.htm")
                hm.GetType().GetMethod("treeRSSVirtual_AfterSelect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(hm, New Object() {hm.treeRSSVirtual, New TreeViewEventArgs(flag)})
                Dim reader As Hydra.RSSVirtual = hm.MdiChildren.OfType(Of Hydra.RSSVirtual)().Single()
                reader.ListView1.Items(0).Focused = True
                reader.ListView1.Items(0).Selected = True
                Application.DoEvents()
                Assert.True(File.Exists(page), page)
                reader.Close()
                reader.Dispose()
                Assert.False(File.Exists(page))
            Next
        Finally
            hm.chosentemplate = chosen
            hm.treeRSSVirtual.Nodes.Clear()
            Directory.Delete(made, True)
        End Try
    End Sub
End Class
