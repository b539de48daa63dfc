Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms

' Sidebar gadgets, web services, page utilities, Windows integration and the bundled tools,
' clicked on the main window's ribbon items as the user does. Mono's WebBrowser has no page engine:
' a tab or side-panel browser only keeps the address it was given (exBrowser.Url); none is fetched.
Public Class GadgetsTests
    Implements IDisposable

    Private ReadOnly main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain

    Public Sub New()
        Dim mainWindow As IntPtr = main.Handle
        main.tabStrip1.MdiForm = main
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

    Private Shared Function Page(ByVal ParamArray parts() As String) As String
        Return Application.StartupPath & "\Helpers\" & String.Join("\", parts)
    End Function

    ' The side-panel tabs added since the count given: title, page (the panel's Tag) and its browser's address.
    Private Function SideTabs(ByVal before As Integer) As List(Of String)
        Dim list As New List(Of String)
        For i As Integer = before To main.TabControl1.Tabs.Count - 1
            Dim t As DevComponents.DotNetBar.TabItem = main.TabControl1.Tabs(i)
            Dim wb As Hydra.exBrowser = t.AttachedControl.Controls.OfType(Of Hydra.exBrowser)().Single()
            list.Add(t.Text & "|" & CStr(t.AttachedControl.Tag) & "|" & If(wb.Url Is Nothing, "", wb.Url.ToString))
        Next
        Return list
    End Function

    Private Function Urls() As String()
        Return main.MdiChildren.OfType(Of Hydra.frmBrowser)().Select(Function(f) f.wb.Url.ToString).ToArray()
    End Function

    ' Each gadget button opens its page under Helpers\SideBars (or its web address) in a new
    ' side-panel tab, which is selected, and the side panel is expanded.
    <Fact>
    Public Sub SidebarGadgets_OpenTheirPagesInSidePanelTabs()
        main.expSplit.Expanded = False
        Dim before As Integer = main.TabControl1.Tabs.Count
        TabsTests.ClickItem(main.btnCalculator)
        TabsTests.ClickItem(main.btnChess)
        TabsTests.ClickItem(main.btnBBCNews)
        TabsTests.ClickItem(main.btnAnswerCom)
        Dim megacalc As String = Page("SideBars", "Tools", "MegaCalcOffline", "megacalc.htm")
        Dim chess As String = Page("SideBars", "Games", "Chess", "Chess.htm")
        Dim bbc As String = Page("SideBars", "News", "BBCNews", "bbcnews.htm")
        Assert.Equal(New String() {
            "MegaCalc|" & megacalc & "|" & New Uri(IO.Path.GetFullPath(megacalc)).ToString,
            "Chess|" & chess & "|" & New Uri(IO.Path.GetFullPath(chess)).ToString,
            "BBC News|" & bbc & "|" & New Uri(IO.Path.GetFullPath(bbc)).ToString,
            "Answers.com|http://mobile.answers.com/|http://mobile.answers.com/"}, SideTabs(before))
        Assert.Same(main.TabControl1.Tabs(main.TabControl1.Tabs.Count - 1), main.TabControl1.SelectedTab)
        Assert.True(main.expSplit.Expanded)
        Assert.Empty(main.MdiChildren)
    End Sub

    ' CreateSidebar's tab picture: the first .ico of the page's folder, else its first .gif, .png or .jpg;
    ' the door icon for a folder with none and for a web address; a missing folder still gives the tab.
    <Fact>
    Public Sub CreateSidebar_TakesTheTabPictureFromThePageFolder()
        Dim root As String = IO.Path.Combine(Application.StartupPath, "Helpers", "SideBars", "test-" & Guid.NewGuid().ToString("N"))
        Try
            IO.Directory.CreateDirectory(IO.Path.Combine(root, "both"))
            IO.Directory.CreateDirectory(IO.Path.Combine(root, "png"))
            IO.Directory.CreateDirectory(IO.Path.Combine(root, "none"))
            Using png As New Bitmap(16, 16)
                png.Save(IO.Path.Combine(root, "both", "a.png"), Imaging.ImageFormat.Png)
                png.Save(IO.Path.Combine(root, "png", "a.png"), Imaging.ImageFormat.Png)
            End Using
            Using ico As New IO.FileStream(IO.Path.Combine(root, "both", "z.ico"), IO.FileMode.Create)
                Hydra.My.Resources.door.Save(ico)
            End Using
            Dim folder As String = root.Replace("/", "\") & "\"
            Dim before As Integer = main.TabControl1.Tabs.Count
            For Each name As String In {"both", "png", "none", "missing"}
                main.CreateSidebar(folder & name & "\page.htm", name)
            Next
            main.CreateSidebar("http://127.0.0.1:9/gadget", "web")
            Dim tabs = main.TabControl1.Tabs.Cast(Of DevComponents.DotNetBar.TabItem)().Skip(before).ToList()
            Assert.Equal(New String() {"both", "png", "none", "missing", "web"}, tabs.Select(Function(t) t.Text).ToArray())
            Assert.True(tabs(0).Icon IsNot Nothing AndAlso tabs(0).Image Is Nothing)
            Assert.True(tabs(1).Image IsNot Nothing AndAlso tabs(1).Icon Is Nothing)
            Assert.True(tabs(2).Icon IsNot Nothing AndAlso tabs(2).Image Is Nothing)
            Assert.True(tabs(4).Icon IsNot Nothing AndAlso tabs(4).Image Is Nothing)
            Assert.Equal(folder & "missing\page.htm", CStr(tabs(3).AttachedControl.Tag))
        Finally
            IO.Directory.Delete(root, True)
        End Try
    End Sub

    ' Google, Yahoo, messenger, web mail and social bookmarking buttons open their service
    ' pages in new tabs; the web messengers open theirs in the side panel.
    <Fact>
    Public Sub WebServices_OpenTheirPagesInNewTabs()
        For Each item As DevComponents.DotNetBar.BaseItem In {main.btnGMailWindow, main.btnYahooMusic, main.btnMeebo, main.btnHotmailInbox,
                                                              main.btnDeliciousPopular, main.btnDiggVideos, main.btnBloglinesFeeds, main.btnTechnoratiWTF}
            TabsTests.ClickItem(item)
        Next
        Assert.Equal(New String() {"http://www.gmail.com/", "http://music.yahoo.com/", "http://www.meebo.com/", "http://www.hotmail.com/",
                                   "http://del.icio.us/popular", "http://www.digg.com/videos", "http://www.bloglines.com/myblogs", "http://technorati.com/wtf/"}, Urls())
        Dim before As Integer = main.TabControl1.Tabs.Count
        TabsTests.ClickItem(main.btnGTalk1)
        TabsTests.ClickItem(main.btnYahooMessenger1)
        Assert.Equal(New String() {"GTalk|http://talkgadget.google.com/talkgadget/popout|http://talkgadget.google.com/talkgadget/popout",
                                   "Yahoo! Messenger|http://webmessenger.yahoo.com/|http://webmessenger.yahoo.com/"}, SideTabs(before))
    End Sub

    ' The eBay watcher first asks what to watch (kept in parameters.xml beside its page and shown
    ' again next time), then opens its sidebar; a cancelled dialog still opens it and keeps the file.
    <Fact>
    Public Sub EbayWatcher_AsksItsParametersThenOpensTheSidebar()
        Dim folder As String = IO.Path.Combine(Application.StartupPath, "Helpers", "SideBars", "ebaywatch")
        Dim shown As New List(Of String)
        Try
            Dim before As Integer = main.TabControl1.Tabs.Count
            TabsTests.WithDialogs(Sub(f)
                            Dim d As Hydra.ebaywatchParameters = DirectCast(f, Hydra.ebaywatchParameters)
                            d.txKeywords.Text = "vintage camera"
                            d.txMaxPrice.Text = "50"
                            d.btnOK.PerformClick()
                        End Sub, Sub() TabsTests.ClickItem(main.btnebaywatcher))
            TabsTests.WithDialogs(Sub(f)
                            Dim d As Hydra.ebaywatchParameters = DirectCast(f, Hydra.ebaywatchParameters)
                            shown.Add(d.txKeywords.Text & "|" & d.txMaxPrice.Text)
                            d.txKeywords.Text = "changed"
                            d.btnCancel.PerformClick()
                        End Sub, Sub() TabsTests.ClickItem(main.btnebaywatcher))
            Assert.Equal(New String() {"vintage camera|50"}, shown)
            Dim saved = XDocument.Load(IO.Path.Combine(folder, "parameters.xml")).Root
            Assert.Equal("vintage camera", CStr(saved.Element("keywords")))
            Assert.Equal("50", CStr(saved.Element("maxprice")))
            Dim pagePath As String = Page("SideBars", "ebaywatch", "ebaywatch.htm")
            Dim expected As String = "eBay Watcher|" & pagePath & "|" & New Uri(IO.Path.GetFullPath(pagePath)).ToString
            Assert.Equal(New String() {expected, expected}, SideTabs(before))
        Finally
            If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        End Try
    End Sub

    ' GeoIP lookup warns on an empty address and stays open, then opens the lookup page for the
    ' address in a new tab; a page's "send to new tab" opens the same address in another tab.
    <Fact>
    Public Sub GeoIPAndSendToNewTab_OpenTheirAddressesInNewTabs()
        Dim said As New List(Of String)
        TabsTests.WithDialogs(Sub(f)
                        If TypeOf f Is Hydra.GeoIPDialog Then
                            Dim d As Hydra.GeoIPDialog = DirectCast(f, Hydra.GeoIPDialog)
                            ' Clicked from the dialog's own loop, so the warning opens over it, not inside the timer.
                            d.BeginInvoke(New Action(Sub()
                                                         d.btnShow.PerformClick()
                                                         said.Add("open:" & d.Visible)
                                                         d.txAddress.Text = "127.0.0.1"
                                                         d.btnShow.PerformClick()
                                                     End Sub))
                        Else
                            said.Add(TabsTests.Texts(f))
                            f.Close()
                        End If
                    End Sub, Sub() TabsTests.ClickItem(main.btnGeoIP))
        Assert.Equal(New String() {"Address is missing!|Please fill in the address field! Thank you!", "open:True"}, said)
        Assert.Equal(New String() {"http://www.geoiptool.com/en/?IP=127.0.0.1"}, Urls())

        Dim tab As Hydra.frmBrowser = main.MdiChildren.OfType(Of Hydra.frmBrowser)().Single()
        Dim tabWindow As IntPtr = tab.Handle
        TabsTests.ClickItem(tab.btnSendToNewtab)
        Assert.Equal(New String() {"http://www.geoiptool.com/en/?IP=127.0.0.1", "http://www.geoiptool.com/en/?IP=127.0.0.1"}, Urls())
    End Sub

    ' Without a page engine: the utilities that run script in the shown page (page to PDF,
    ' Digg/del.icio.us/Technorati this page) and those whose helper file is missing leave the tab as it
    ' is; mailing the page's link reports that no mail program could be started.
    <Fact>
    Public Sub PageUtilities_WithoutAPageLeaveTheTabAndMailReportsFailure()
        ' Shown as at start (the active tab is only known to a shown window); the start's dialogs are closed.
        TabsTests.WithDialogs(Sub(f) f.Close(), Sub()
                                          main.Show()
                                          For i As Integer = 1 To 20
                                              Application.DoEvents()
                                          Next
                                      End Sub)
        For Each f As Form In main.MdiChildren
            f.Close()
        Next
        main.CreateNewTab("http://127.0.0.1:9/page.html")
        Assert.IsType(Of Hydra.frmBrowser)(main.ActiveMdiChild)
        For Each item As DevComponents.DotNetBar.BaseItem In {main.btnPageToPDF, main.btnDiggThis, main.btnAddThisToDelicious, main.btnTechnoratiThis,
                                                              main.btnGoogleThumbnails, main.btnRSS2PDF1}
            TabsTests.ClickItem(item)
        Next
        Assert.Equal(New String() {"http://127.0.0.1:9/page.html"}, Urls())
        Dim said As New List(Of String)
        TabsTests.WithDialogs(Sub(f)
                        said.Add(TabsTests.Texts(f))
                        f.Close()
                    End Sub, Sub() TabsTests.ClickItem(main.btnDocumentSendMail))
        Assert.StartsWith("|Could not start the default mail program." & vbNewLine, Assert.Single(said))
    End Sub

    ' A page sent to the desktop becomes an Internet shortcut named after its site; Internet
    ' options (a Windows control panel) that cannot start shows why.
    <Fact>
    Public Sub Desktop_ShortcutIsWrittenAndMissingControlPanelIsReported()
        main.CreateNewTab("http://127.0.0.1:9/page.html")
        Dim tab As Hydra.frmBrowser = main.MdiChildren.OfType(Of Hydra.frmBrowser)().Single()
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim made As Boolean = Not IO.Directory.Exists(desktop)
        Dim shortcut As String = IO.Path.Combine(desktop, "127.0.0.1.url")
        Try
            IO.Directory.CreateDirectory(desktop)
            TabsTests.ClickItem(tab.btnSendToDesktopContext)
            Assert.Equal("[InternetShortcut]" & vbCrLf & "URL=http://127.0.0.1:9/page.html" & vbCrLf, IO.File.ReadAllText(shortcut))
        Finally
            If made Then IO.Directory.Delete(desktop, True) Else IO.File.Delete(shortcut)
        End Try

        Dim said As New List(Of String)
        TabsTests.WithDialogs(Sub(f)
                        said.Add(TabsTests.Texts(f))
                        f.Close()
                    End Sub, Sub() TabsTests.ClickItem(main.btnInternetOptionsIE))
        ' The message is the reason the control panel did not start.
        Assert.NotEqual("", Assert.Single(said).Split("|"c)(1))
    End Sub

    ' A bundled tool that is present is started; a missing one gives the program's message.
    <Fact>
    Public Sub BundledTools_StartOrReportTheMissingProgram()
        Dim folder As String = IO.Path.Combine(Application.StartupPath, "Helpers", "Buttons", "FTP", "putty")
        Dim marker As String = IO.Path.Combine(folder, "started.txt")
        Try
            IO.Directory.CreateDirectory(folder)
            IO.File.WriteAllText(IO.Path.Combine(folder, "putty.exe"), "#!/bin/sh" & vbLf & "echo started > '" & marker & "'" & vbLf)
            Process.Start("chmod", "+x """ & IO.Path.Combine(folder, "putty.exe") & """").WaitForExit()
            Dim said As New List(Of String)
            TabsTests.WithDialogs(Sub(f)
                            said.Add(TabsTests.Texts(f))
                            f.Close()
                        End Sub, Sub()
                                     TabsTests.ClickItem(main.bntPutty)
                                     TabsTests.ClickItem(main.btnFilezilla)
                                     TabsTests.ClickItem(main.btnXNews)
                                 End Sub)
            Assert.Equal(New String() {"Hydra|Filezilla.exe was not found in the Helpers folder.", "Hydra|XNews.exe was not found in the Helpers folder."}, said)
            Dim waited As Integer = 0
            While Not IO.File.Exists(marker) AndAlso waited < 5000
                Threading.Thread.Sleep(100)
                waited += 100
            End While
            Assert.Equal("started", IO.File.ReadAllText(marker).Trim())
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
