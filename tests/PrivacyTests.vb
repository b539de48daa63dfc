Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32

' Privacy and security jobs: the cleaner, the history viewer, the ad/pop-up/site/phishing
' blocking of a tab, and the lighter page loading flags. Each test works in a profile of its own.
Public Class PrivacyTests
    Implements IDisposable

    Private ReadOnly user As String = "privacy-" & Guid.NewGuid().ToString("N")
    Private ReadOnly profile As String
    Private ReadOnly oldUser As String = Hydra.CurUserName

    Public Sub New()
        profile = Path.Combine(Application.StartupPath, "profiles", user)
        Directory.CreateDirectory(profile)
        Hydra.CurUserName = user
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Hydra.CurUserName = oldUser
        Directory.Delete(profile, True)
    End Sub

    Private Shared Sub CallHandler(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ' Clicks a button with this text (the "&" of a mnemonic left out) on every open window.
    Private Shared Sub ClickButton(ByVal text As String)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            For Each button In box.Controls.OfType(Of Button)().Where(Function(b) b.Text.Replace("&", "") = text).ToList()
                button.PerformClick()
            Next
        Next
    End Sub

    ' The cleaner's ticked registry steps remove the typed addresses and Explorer's recent
    ' lists once the user answers Yes; a list that is not ticked stays.
    <Fact>
    Public Sub Cleaner_TickedRegistryStepsRemoveTheirLists()
        Using ie As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\TypedURLs"),
              run As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\RunMRU"),
              docs As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs")
            ie.SetValue("url1", "http://127.0.0.1:9/a")
            ie.SetValue("url2", "http://127.0.0.1:9/b")
            run.SetValue("a", "notepad")
            docs.SetValue("b", "x")
        End Using
        Using cleaner As New Hydra.frmCleaner, answer As New Timer With {.Interval = 200}
            cleaner.Show()
            cleaner.CheckBox6.Checked = True
            cleaner.CheckBox7.Checked = True
            AddHandler answer.Tick, Sub() ClickButton("Yes")
            answer.Start()
            CallHandler(cleaner, "btnStartCleaning_Click", cleaner.btnStartCleaning, EventArgs.Empty)
        End Using
        Assert.Null(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs"))
        Assert.Null(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\RunMRU"))
        Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs"))
    End Sub

    ' Cleaner rules: "Clear Hydra history" empties the profile's own history.xml (no question asked);
    ' a profile without the file is left as it is.
    <Fact>
    Public Sub ClearHydraHistory_EmptiesTheProfilesHistoryFile()
        Dim file As String = Path.Combine(profile, "history.xml")
        IO.File.WriteAllText(file, "<history><page>http://127.0.0.1:9/a</page><page>http://127.0.0.1:9/b</page></history>")
        Using main As New Hydra.HydraMain
            CallHandler(main, "btnDeleteHistory_Click", main.btnDeleteHistory, EventArgs.Empty)
            Assert.DoesNotContain("page", IO.File.ReadAllText(file))
            IO.File.Delete(file)
            CallHandler(main, "btnDeleteHistory_Click", main.btnDeleteHistory, EventArgs.Empty)
            Assert.False(IO.File.Exists(file))
        End Using
    End Sub

    ' A double-clicked history row opens the address after "@" in a new tab; a cache row is
    ' the address itself. (The rows come from WinINet on Windows; here they are added as it would.)
    <Fact>
    Public Sub HistoryViewer_DoubleClickedRowsOpenTheirAddressInATab()
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Try
            Dim mainWindow As IntPtr = main.Handle
            main.tabStrip1.MdiForm = main
            Using history As New Hydra.frmHistory, cache As New Hydra.frmHistory With {.LoadMode = Hydra.frmHistory.LoadModes.Cache}
                history.AddData(history.ListView1, "Visited: admin@http://127.0.0.1:9/seen.html", Now.ToString, "2097153", "", "", "", "1", "", "", "1")
                history.AddData(history.ListView1, "Visited: admin@http://127.0.0.1:9/other.html", Now.ToString, "2097153", "", "", "", "1", "", "", "1")
                cache.AddData(cache.ListView1, "http://127.0.0.1:9/logo.png", Now.ToString, "0", "", "png", "", "1", "", "", "1")
                Dim h As IntPtr = history.ListView1.Handle, c As IntPtr = cache.ListView1.Handle
                history.ListView1.Items(1).Selected = True
                cache.ListView1.Items(0).Selected = True
                CallHandler(history, "ListView1_MouseDoubleClick", history.ListView1, Nothing)
                CallHandler(cache, "ListView1_MouseDoubleClick", cache.ListView1, Nothing)
            End Using
            Dim addresses = main.MdiChildren.OfType(Of Hydra.frmBrowser)().Select(Function(t) t.wb.Url.ToString).ToList()
            Assert.Equal(New String() {"http://127.0.0.1:9/other.html", "http://127.0.0.1:9/logo.png"}, addresses)
        Finally
            main.Dispose()
        End Try
    End Sub

    ' A tab with ad and pop-up blocking on, its lists read from the profile's blockedads.xml and
    ' blockedpopups.xml: an address containing an ad entry is not opened; a pop-up matching a pop-up
    ' entry is held on the info bar until the site is allowed for now; a blocked site is not opened.
    <Fact>
    Public Sub Tab_BlocksListedAdsPopupsAndSites()
        IO.File.WriteAllText(Path.Combine(profile, "blockedads.xml"), "<blockedads><item>/ads/</item><item>doubleclick</item></blockedads>")
        IO.File.WriteAllText(Path.Combine(profile, "blockedpopups.xml"), "<blockedpopups><item>popup</item><item>/promo</item></blockedpopups>")
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Dim sites = Hydra.My.MySettingsProperty.Settings.BlockedSites
        Try
            Dim mainWindow As IntPtr = main.Handle
            main.tabStrip1.MdiForm = main
            main.adblocker = True
            main.popupblocker = True
            main.LoadAdsFilter()
            main.LoadPopupsFilter()
            Assert.Equal(New Object() {"/ads/", "doubleclick"}, main.adsFilter.Cast(Of Object).ToArray())
            Using tab As New Hydra.frmBrowser
                tab.Show()
                tab.wb.Navigate2("http://127.0.0.1:9/page.html")
                Dim ad As New Hydra.exBrowser.WebBrowserNavigatingExtendedEventArgs(New Uri("http://127.0.0.1:9/ads/banner.gif"), "")
                Dim page As New Hydra.exBrowser.WebBrowserNavigatingExtendedEventArgs(New Uri("http://127.0.0.1:9/next.html"), "")
                CallHandler(tab, "wb_NavigatingExtended", tab.wb, ad)
                CallHandler(tab, "wb_NavigatingExtended", tab.wb, page)
                Assert.True(ad.Cancel)
                Assert.False(page.Cancel)

                CallHandler(tab, "wb_NewWindowExtended", tab.wb, New Hydra.exBrowser.WebBrowserNewWindowExtendedEventArgs("http://127.0.0.1:9/popup.html"))
                Assert.True(tab.InfoBar1.Visible)
                Assert.Equal("http://127.0.0.1:9/popup.html", tab.InfoBar1.Tag)
                Assert.Empty(main.MdiChildren)
                main.TempPopups.Add("http://127.0.0.1:9/page.html", "127.0.0.1")
                CallHandler(tab, "wb_NewWindowExtended", tab.wb, New Hydra.exBrowser.WebBrowserNewWindowExtendedEventArgs("http://127.0.0.1:9/promo.html"))
                Assert.Equal("http://127.0.0.1:9/promo.html", Assert.Single(main.MdiChildren.OfType(Of Hydra.frmBrowser)()).wb.Url.ToString)

                Hydra.My.MySettingsProperty.Settings.BlockedSites = New Specialized.StringCollection From {"127.0.0.2"}
                Dim blocked As New WebBrowserNavigatingEventArgs(New Uri("http://127.0.0.2:9/"), "")
                Dim other As New WebBrowserNavigatingEventArgs(New Uri("http://127.0.0.1:9/"), "")
                CallHandler(tab, "wb_Navigating", tab.wb, blocked)
                CallHandler(tab, "wb_Navigating", tab.wb, other)
                Assert.True(blocked.Cancel)
                Assert.False(other.Cancel)
            End Using
        Finally
            Hydra.My.MySettingsProperty.Settings.BlockedSites = sites
            main.adblocker = False
            main.popupblocker = False
            main.TempPopups.Clear()
            main.Dispose()
        End Try
    End Sub

    ' Blocking rules: with the phishing filter on, an address the checking service (reached through a
    ' proxy on 127.0.0.1 that answers for it) reports as phishing brings up the warning, and "Go
    ' back" cancels the navigation; an address it does not list opens without asking.
    <Fact>
    Public Sub PhishingFilter_WarnsAndCancelsAReportedAddress()
        Dim port As Integer = DownloadTests.FreePort()
        Dim proxy As New HttpListener
        proxy.Prefixes.Add("http://*:" & port & "/")
        proxy.Start()
        Dim serve As AsyncCallback = Nothing
        serve = Sub(ar)
                    Dim ctx As HttpListenerContext
                    Try
                        ctx = proxy.EndGetContext(ar)
                        proxy.BeginGetContext(serve, Nothing)
                    Catch
                        Exit Sub
                    End Try
                    Using reader As New StreamReader(ctx.Request.InputStream), resp As HttpListenerResponse = ctx.Response
                        Dim listed As Boolean = reader.ReadToEnd().Contains("phish.html")
                        Dim body As Byte() = Text.Encoding.UTF8.GetBytes("<response><results><in_database>" & listed.ToString.ToLower & "</in_database><valid>true</valid></results></response>")
                        resp.OutputStream.Write(body, 0, body.Length)
                    End Using
                End Sub
        proxy.BeginGetContext(serve, Nothing)
        Dim oldProxy As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Try
            main.phishingfilter = True
            Dim warned As Integer = 0
            Using tab As New Hydra.frmBrowser, answer As New Timer With {.Interval = 200}
                AddHandler answer.Tick, Sub()
                                            For Each w In Application.OpenForms.OfType(Of Hydra.PhishFilter)().ToList()
                                                warned += 1
                                                w.btnGoBack.PerformClick()
                                            Next
                                        End Sub
                answer.Start()
                Dim phish As New Hydra.exBrowser.WebBrowserNavigatingExtendedEventArgs(New Uri("http://127.0.0.1:9/phish.html"), "")
                Dim page As New Hydra.exBrowser.WebBrowserNavigatingExtendedEventArgs(New Uri("http://127.0.0.1:9/page.html"), "")
                CallHandler(tab, "wb_NavigatingExtended", tab.wb, phish)
                CallHandler(tab, "wb_NavigatingExtended", tab.wb, page)
                Assert.True(phish.Cancel)
                Assert.False(page.Cancel)
                Assert.Equal(1, warned)
            End Using
        Finally
            main.phishingfilter = False
            WebRequest.DefaultWebProxy = oldProxy
            proxy.Close()
            main.Dispose()
        End Try
    End Sub

    ' With "Block images" and "Block sounds" on, a new tab leaves out images and background
    ' sounds but keeps videos; security settings add their "no" flags on top.
    <Fact>
    Public Sub NewTab_TakesTheBlockingChoicesAsItsDownloadFlags()
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Try
            main.BG_Images = True
            main.BG_Sounds = True
            main.DisableScripts = 1
            Using tab As New Hydra.frmBrowser
                tab.Show()
                Dim flags As Integer = New Hydra.WebBrowserControler(tab.wb).DlControl
                Assert.Equal(Hydra.DLCTL.VIDEOS Or Hydra.DLCTL.NO_SCRIPTS, CType(flags, Hydra.DLCTL))
            End Using
        Finally
            main.BG_Images = False
            main.BG_Sounds = False
            main.DisableScripts = 0
            main.Dispose()
        End Try
    End Sub
End Class
