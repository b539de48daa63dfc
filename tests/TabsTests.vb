Imports System.Reflection
Imports System.Windows.Forms

' Tabs and navigation through the main window's own handlers, on its default instance (as
' frmBrowser and the dialogs reach it). Mono's WebBrowser has no page engine: a tab's address is the
' one asked for (exBrowser.Url). All tests are in one class, so they run one after another.
Public Class TabsTests
    Implements IDisposable

    ' Each test leaves no tab behind (other tests count the main window's children).
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseTabs(Hydra.My.MyProject.Forms.HydraMain)
        Application.DoEvents()
    End Sub

    ' Closes every tab of the window.
    Friend Shared Sub CloseTabs(ByVal window As Form)
        For Each f As Form In window.MdiChildren
            f.Close()
            f.Dispose()
        Next
    End Sub

    Friend Shared ReadOnly Property Main As Hydra.HydraMain
        Get
            Dim m = Hydra.My.MyProject.Forms.HydraMain
            If Not m.Visible Then
                ' Shown once, as at start (its Load joins the tab strip to the MDI children, Shown
                ' watches them come and go); the start's dialogs (login, restore prompt) are closed, and
                ' so is its tab (Load opens the first command-line argument: here the test host's).
                WithDialogs(Sub(f) f.Close(), Sub()
                                                  m.Show()
                                                  For i As Integer = 1 To 20
                                                      Application.DoEvents()
                                                  Next
                                              End Sub)
                CloseTabs(m)
            End If
            Return m
        End Get
    End Property

    ' A fresh profile for the test, with the given files (name, content, name, content...); no tabs open.
    Private Shared Function Profile(ByVal ParamArray files() As String) As String
        Dim user As String = "tabs-" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(Application.StartupPath, "profiles", user)
        Directory.CreateDirectory(folder)
        For i As Integer = 0 To files.Length - 1 Step 2
            System.IO.File.WriteAllText(Path.Combine(folder, files(i)), files(i + 1))
        Next
        Hydra.ModDeclarations.CurUserName = user
        CloseTabs(Main)
        Main.LastActiveTab.Clear()
        Application.DoEvents()
        Return folder
    End Function

    Private Shared Function Run(ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m = GetType(Hydra.HydraMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Dim r = m.Invoke(Main, args)
        Application.DoEvents()
        Return r
    End Function

    Private Shared Sub Click(ByVal handler As String)
        Run(handler, Main, EventArgs.Empty)
    End Sub

    ' Clicks a ribbon item as the user does: its Click event runs the handlers wired to it.
    Friend Shared Sub ClickItem(ByVal item As DevComponents.DotNetBar.BaseItem)
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' The address of every open tab, in tab order.
    Private Shared Function Urls() As List(Of String)
        Return Main.MdiChildren.OfType(Of Hydra.frmBrowser)().Select(Function(f) If(f.wb.Url Is Nothing, "", f.wb.Url.ToString)).ToList()
    End Function

    Private Shared Function ActiveUrl() As String
        Return CType(Main.ActiveMdiChild, Hydra.frmBrowser).wb.Url.ToString
    End Function

    ' Runs the action while a timer hands each dialog that opens to answer (which closes it).
    Friend Shared Sub WithDialogs(ByVal answer As Action(Of Form), ByVal action As Action)
        Dim seen As New List(Of Form)
        Using t As New Timer With {.Interval = 150}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal AndAlso Not seen.Contains(f) Then seen.Add(f) : answer(f)
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ' Chooses a file in Mono's file dialog as a user does: its name typed in the box, then Open.
    Friend Shared Sub ChooseFile(ByVal dialog As FileDialog, ByVal file As String)
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        CType(field("fileNameComboBox"), ComboBox).Text = file
        CType(field("openSaveButton"), Button).PerformClick()
    End Sub

    ' A dialog's caption and message (Mono's message box keeps its message in a field and paints it).
    Friend Shared Function Texts(ByVal f As Form) As String
        Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return f.Text & "|" & If(message Is Nothing, "", CStr(message.GetValue(f)))
    End Function

    ' Enter in the address bar opens the address (a new tab with none open, else the active tab);
    ' a URL alias opens its URL; a preset alias opens each of the preset's pages in its own tab.
    <Fact>
    Public Sub AddressBar_EnterOpensAddressUrlAliasAndPresetAlias()
        Profile("Presets.xml", "<presets><preset name=""Daily"" alias=""dd""><item><url>http://127.0.0.1:1/p1</url></item>" &
                "<item><url>http://127.0.0.1:1/p2</url></item></preset></presets>")
        Main.urlAliases.Clear()
        Main.urlAliases.Add("http://127.0.0.1:1/aliased", "ua")
        If Not Main.PresetAliases.Contains("dd") Then Main.PresetAliases.Add("Daily", "dd")
        Dim enter = New KeyEventArgs(Keys.Enter)
        Main.txAddress.ComboBoxEx.Text = "http://127.0.0.1:1/typed"
        Run("ComboSelectedValueChanged", Main.txAddress.ComboBoxEx, enter)
        Assert.Equal(New String() {"http://127.0.0.1:1/typed"}, Urls())
        Main.txAddress.ComboBoxEx.Text = "ua"
        Run("ComboSelectedValueChanged", Main.txAddress.ComboBoxEx, enter)
        Assert.Equal(New String() {"http://127.0.0.1:1/aliased"}, Urls())
        Main.txAddress.ComboBoxEx.Text = "dd"
        Click("btnGo_Click")
        Assert.Equal(New String() {"http://127.0.0.1:1/aliased", "http://127.0.0.1:1/p1", "http://127.0.0.1:1/p2"}, Urls())
        ' Go leaves the tab where it is when the text is no address.
        Main.txAddress.ComboBoxEx.Text = "no address"
        Click("btnGo_Click")
        Assert.Equal("http://127.0.0.1:1/p2", ActiveUrl())
    End Sub

    ' Duplicate, close (remembered), reopen, a link dropped on the strip, the tab list menu, the
    ' active-tabs window (its thumbnail selects the tab), close all (one tab on the home page), a middle
    ' click on the strip (another tab on the home page).
    <Fact>
    Public Sub ManageTabs_DuplicateCloseReopenDropListThumbnailsCloseAll()
        Profile()
        Main.CreateNewTab("http://127.0.0.1:1/one")
        Click("bbtnDuplicateTab_Click")
        Assert.Equal(New String() {"http://127.0.0.1:1/one", "http://127.0.0.1:1/one"}, Urls())
        Main.CreateNewTab("http://127.0.0.1:1/two")
        Click("btnRemoveTab_Click")
        Assert.Equal(2, Urls().Count)
        Click("btnLastTab_Click")
        Click("btnLastTab_Click") ' nothing left to reopen: ignored
        Assert.Equal(New String() {"http://127.0.0.1:1/one", "http://127.0.0.1:1/one", "http://127.0.0.1:1/two"}, Urls())

        Dim data As New DataObject()
        data.SetData("text", "http://127.0.0.1:1/dropped")
        data.SetData("UniformResourceLocator", New MemoryStream(System.Text.Encoding.ASCII.GetBytes("http://127.0.0.1:1/dropped")))
        Dim drag As New DragEventArgs(data, 0, 10, 10, DragDropEffects.Link, DragDropEffects.Link)
        Run("tabStrip1_DragOver", Main.tabStrip1, drag)
        Run("tabStrip1_DragDrop", Main.tabStrip1, drag)
        Assert.Equal("http://127.0.0.1:1/dropped", Urls().Last())

        Run("MdiClientControlAddRemove", Main, New ControlEventArgs(Main.MdiChildren(0)))
        Assert.Equal(4 + 3, Main.btnTabs.SubItems.Count)
        Main.MdiChildren(0).Text = "First"
        Dim thumbs As Hydra.frmActiveTabs = Nothing
        Try
            Click("btnTabs_Click")
            thumbs = Application.OpenForms.OfType(Of Hydra.frmActiveTabs)().Single()
            Assert.Equal(4, thumbs.fPanel.Controls.Count)
            Dim first = thumbs.fPanel.Controls.Cast(Of Control)().Single(Function(g) g.Text = "First").Controls(0)
            first.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(first, New Object() {EventArgs.Empty})
            Assert.Same(Main.tabStrip1.Tabs(0), Main.tabStrip1.SelectedTab)
        Finally
            If thumbs IsNot Nothing Then thumbs.Dispose()
        End Try

        Main.Homepage = "http://127.0.0.1:1/home"
        Click("btnRemoveAllTabs_Click")
        Assert.Equal(New String() {"http://127.0.0.1:1/home"}, Urls())
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.tabStrip1, New Object() {New MouseEventArgs(MouseButtons.Middle, 1, 5, 5, 0)})
        Assert.Equal(New String() {"http://127.0.0.1:1/home", "http://127.0.0.1:1/home"}, Urls())
    End Sub

    ' The Back button's list holds the tab's earlier pages (latest first) and opens one in the tab;
    ' Stop ends the timed refreshes.
    <Fact>
    Public Sub BackList_FromTheTabsHistory_OpensTheChosenPage()
        Profile()
        Main.CreateNewTab("http://127.0.0.1:1/c")
        Dim tab = CType(Main.ActiveMdiChild, Hydra.frmBrowser)
        tab.wb.Tag = " http://127.0.0.1:1/a http://127.0.0.1:1/b"
        Main.BackHistory(tab.wb)
        Dim items = Main.btnBack.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().ToList()
        Assert.Equal(New String() {"http://127.0.0.1:1/b", "http://127.0.0.1:1/a"}, items.Select(Function(i) i.Text).ToArray())
        Main.clickonfavorite(items(1), EventArgs.Empty)
        Assert.Equal("http://127.0.0.1:1/a", ActiveUrl())
        Click("btnBack_Click") ' no page engine: nothing to go back to, and no error
        Click("btnRefreshCurrent_Click")
        Click("btnStop_Click")
        Assert.True(CBool(GetType(Hydra.HydraMain).GetField("stopRefreshTimers", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main)))
    End Sub

    ' A number of seconds starts the tab's refresh timer (clearing Stop's flag); text that is no
    ' number shows the program's message.
    <Fact>
    Public Sub AutoRefresh_NumberStartsTimer_TextShowsMessage()
        Profile()
        Main.CreateNewTab("http://127.0.0.1:1/news")
        Dim flag = GetType(Hydra.HydraMain).GetField("stopRefreshTimers", BindingFlags.NonPublic Or BindingFlags.Instance)
        flag.SetValue(Main, True)
        Dim shown As New List(Of String)
        WithDialogs(Sub(f)
                        shown.Add(Texts(f))
                        f.Close()
                    End Sub,
                    Sub()
                        Main.cbRefresh.ComboBoxEx.Text = "30"
                        Click("cbRefresh_Click")
                        Assert.False(CBool(flag.GetValue(Main)))
                        Main.cbRefresh.ComboBoxEx.Text = "soon"
                        Click("cbRefresh_Click")
                    End Sub)
        Assert.Single(shown)
        Assert.Contains(Main.msgInvalidRefreshValue.Text, shown(0))
        Click("btnStop_Click")
    End Sub

    ' Next/Previous number step the digits of the address's last part by the chosen step (1 until
    ' one is chosen); a step below 1 is skipped.
    <Fact>
    Public Sub NumberedPages_StepForwardAndBack()
        Profile()
        Main.CreateNewTab("http://127.0.0.1:5/list/page5.html")
        Click("btnFastForward_Click")
        Assert.Equal("http://127.0.0.1:5/list/page6.html", ActiveUrl())
        Click("btnFastBackward_Click")
        Assert.Equal("http://127.0.0.1:5/list/page5.html", ActiveUrl())
        ClickItem(Main.btnIncreaseby5)
        Click("btnFastForward_Click")
        Assert.Equal("http://127.0.0.1:5/list/page10.html", ActiveUrl())
        ClickItem(Main.btnDecreaseby5)
        Click("btnFastBackward_Click")
        Assert.Equal("http://127.0.0.1:5/list/page5.html", ActiveUrl())
        ClickItem(Main.btnDecreaseBy10)
        Click("btnFastBackward_Click")
        Assert.Equal("http://127.0.0.1:5/list/page5.html", ActiveUrl())
    End Sub

    ' "set as home page" on the current tab offers its address; OK keeps it as the home page
    ' (Settings.xml too) and Home opens it; an address that is no URL is refused with the message.
    <Fact>
    Public Sub HomePage_SetFromCurrentTab_ThenGoHome()
        Dim folder = Profile("Settings.xml", "<settings><home>http://127.0.0.1:1/old</home></settings>")
        Main.CreateNewTab("http://127.0.0.1:1/mine")
        Dim offered As String = Nothing
        Dim messages As New List(Of String)
        WithDialogs(Sub(f)
                        Dim home = TryCast(f, Hydra.frmHomeDialog)
                        If home Is Nothing Then
                            messages.Add(Texts(f))
                            f.Close()
                        Else
                            offered = home.TextBox1.Text
                            home.TextBox1.Text = "not a url"
                            ' Outside the timer's tick, so the refusal's message box meets the timer.
                            home.BeginInvoke(Sub()
                                                 home.btnOk.PerformClick()
                                                 home.TextBox1.Text = offered
                                                 home.btnOk.PerformClick()
                                             End Sub)
                        End If
                    End Sub,
                    Sub() Click("btnSetHomepage_Click"))
        Assert.Equal("http://127.0.0.1:1/mine", offered)
        Assert.Single(messages)
        Assert.Contains("valid URL", messages(0))
        Assert.Equal("http://127.0.0.1:1/mine", Main.Homepage)
        Assert.Equal("http://127.0.0.1:1/mine", XDocument.Load(Path.Combine(folder, "Settings.xml")).Root.<home>.Value)
        Main.CreateNewTab("http://127.0.0.1:1/elsewhere")
        Click("Home_Click")
        Assert.Equal("http://127.0.0.1:1/mine", ActiveUrl())
    End Sub

    ' The session (the tabs' addresses) is written to Session.xml; closing with session restore on
    ' writes Tabs.xml with one entry per side-panel tab (its location, and its title as the start reads it).
    <Fact>
    Public Sub Session_SavedToSessionXml_SidebarTabsToTabsXml()
        Dim folder = Profile("Session.xml", "<session><url>http://127.0.0.1:1/old</url></session>", "Tabs.xml", "<tabs><tab>Old</tab></tabs>")
        Main.ActiveSession.Clear()
        Main.ActiveSession.Add("http://127.0.0.1:1/a")
        Main.ActiveSession.Add("http://127.0.0.1:1/b")
        Main.SaveSession()
        Dim session = XDocument.Load(Path.Combine(folder, "Session.xml"))
        Assert.Equal(New String() {"http://127.0.0.1:1/a", "http://127.0.0.1:1/b"}, session.Root.Elements("url").Select(Function(x) x.Value).ToArray())

        Main.CreateSidebar("http://127.0.0.1:1/notes.htm", "Notes")
        Dim notes = Main.TabControl1.Tabs(Main.TabControl1.Tabs.Count - 1)
        Main.SessionRestore = True
        Try
            Run("HydraMain_FormClosing", Main, New FormClosingEventArgs(CloseReason.UserClosing, False))
        Finally
            Main.ClosingHydra = False
            Main.SessionRestore = False
            Main.TabControl1.Tabs.Remove(notes)
        End Try
        Dim tabs = XDocument.Load(Path.Combine(folder, "Tabs.xml"))
        Dim written = tabs.Root.Elements("tab").Select(Function(x) x.Value & "|" & x.@title).ToList()
        Assert.Equal(New String() {"Favorites|Favorites", "RSS|RSS", "Radio|Radio", "History|History"}, written.Take(4).ToArray())
        Assert.Equal("http://127.0.0.1:1/notes.htm|Notes", written.Last())
    End Sub

    ' A tab's page that has finished loading rebuilds the session from the open tabs and saves it
    ' (with no page engine no tab has a document, so none is kept); a frame's completion does not.
    <Fact>
    Public Sub Session_RebuiltWhenATabsPageIsDone_NotWhenAFrameIs()
        Dim folder = Profile()
        Main.CreateNewTab("http://127.0.0.1:1/page")
        System.IO.File.WriteAllText(Path.Combine(folder, "Session.xml"), "<session><url>http://127.0.0.1:1/old</url></session>")
        Dim tab = CType(Main.ActiveMdiChild, Hydra.frmBrowser)
        Dim completed = GetType(Hydra.frmBrowser).GetMethod("wb_DocumentCompleted", BindingFlags.NonPublic Or BindingFlags.Instance)
        completed.Invoke(tab, New Object() {tab.wb, New WebBrowserDocumentCompletedEventArgs(New Uri("http://127.0.0.1:1/frame"))})
        Assert.Equal(New String() {"http://127.0.0.1:1/old"}, XDocument.Load(Path.Combine(folder, "Session.xml")).Root.Elements("url").Select(Function(x) x.Value).ToArray())
        completed.Invoke(tab, New Object() {tab.wb, New WebBrowserDocumentCompletedEventArgs(tab.wb.Url)})
        Assert.Empty(XDocument.Load(Path.Combine(folder, "Session.xml")).Root.Elements("url"))
    End Sub

    ' File > Open puts the chosen local file in a new tab; Cancel then opens nothing.
    <Fact>
    Public Sub OpenFile_OpensTheLocalFileInATab()
        Dim folder = Profile()
        Dim page = Path.Combine(folder, "page.htm")
        System.IO.File.WriteAllText(page, "<html><body>local</body></html>")
        Main.cdlOpen.InitialDirectory = folder                        ' Mono's remembered folder may not exist here
        WithDialogs(Sub(f) ChooseFile(Main.cdlOpen, page), Sub() Click("buttonFileOpen_Click"))
        Assert.Equal(New Uri(page).ToString, Urls().Single())
        WithDialogs(Sub(f) f.Close(), Sub() Click("buttonFileOpen_Click"))
        Assert.Single(Urls())
    End Sub

    ' File > Open puts a rich-text file in a document window; Find on it selects the text
    ' and leaves the find balloon open, whose Find goes on to the next match.
    <Fact>
    Public Sub OpenFile_RichTextInADocumentWindow_FindByTheBalloon()
        Dim rtf = Path.Combine(Profile(), "notes.rtf")
        System.IO.File.WriteAllText(rtf, "{\rtf1\ansi apple pie and apple tart\par}")
        Main.cdlOpen.InitialDirectory = Path.GetDirectoryName(rtf)
        WithDialogs(Sub(f) ChooseFile(Main.cdlOpen, rtf), Sub() Click("buttonFileOpen_Click"))
        Dim doc = CType(Main.MdiChildren.Single(), Hydra.frmDocument)
        Assert.Equal(rtf, doc.FileName)
        Assert.False(doc.DocumentChanged)
        Main.txFind.TextBox.Text = "apple"
        Click("btnInlineFind_Click")
        Dim balloon = Application.OpenForms.OfType(Of Hydra.BalloonSearch)().Single()
        Try
            Assert.Equal("apple", balloon.txSearch.Text)
            Assert.Equal(0, doc.rtbDocument.SelectionStart)
            balloon.btnFind.PerformClick()
            Assert.Equal(doc.rtbDocument.Text.LastIndexOf("apple"), doc.rtbDocument.SelectionStart)
            Assert.Equal(5, doc.rtbDocument.SelectionLength)
        Finally
            balloon.Dispose()
        End Try
    End Sub
End Class
