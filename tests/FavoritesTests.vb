Imports System.Reflection
Imports System.Windows.Forms

' A fresh profile folder for one test, with the files a job reads and calls into private handlers.
Friend Module FavsHelpers
    ''' <summary>
    ''' Files come as name/content pairs: files(0) is a file name and files(1) its text, so an odd
    ''' count makes files(i + 1) go out of range. Each call gets a new folder named from a fresh
    ''' GUID, so tests never see each other's favorites, and the favicons subfolder already exists
    ''' before any save.
    ''' </summary>
    Friend Function NewProfile(ByVal ParamArray files() As String) As String
        Dim user As String = "favs-" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(Application.StartupPath, "profiles", user)
        Directory.CreateDirectory(Path.Combine(folder, "favicons"))
        ' Step 2 walks the pairs; with ("MyFavorites.xml", "<favorites/>") the loop runs once,
        ' with i = 0.
        For i As Integer = 0 To files.Length - 1 Step 2
            System.IO.File.WriteAllText(Path.Combine(folder, files(i)), files(i + 1))
        Next
        ' Setting the global CurUserName is what points the application code at this folder, which
        ' is why these tests run one at a time.
        Hydra.ModDeclarations.CurUserName = user
        Return folder
    End Function

    ''' <summary>
    ''' Each call returns the default HydraMain from My.Forms, so state such as urlAliases and the
    ''' tree carries over between tests unless a test clears it.
    ''' </summary>
    Friend ReadOnly Property Main As Hydra.HydraMain
        Get
            Return Hydra.My.MyProject.Forms.HydraMain
        End Get
    End Property

    ''' <summary>
    ''' Looks the method up by name on the runtime type, public or not, and invokes it with args in
    ''' order; an unknown name leaves GetMethod returning Nothing, so Invoke throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Flattens one menu level to its captions in order, so a whole level compares in one
    ''' Assert.Equal.
    ''' </summary>
    Friend Function MenuTexts(ByVal items As DevComponents.DotNetBar.SubItemsCollection) As List(Of String)
        Return items.Cast(Of DevComponents.DotNetBar.BaseItem)().Select(Function(i) i.Text).ToList()
    End Function

    ' A site on 127.0.0.1 whose /favicon.ico is a red 16x16 image; the caller closes it.
    Friend Function IconSite(ByRef address As String) As System.Net.HttpListener
        ' The address ends with "/", as HttpListener prefixes require, and callers append a path,
        ' e.g. site & "c".
        address = "http://127.0.0.1:" & DownloadTests.FreePort() & "/"
        Dim site As New System.Net.HttpListener
        site.Prefixes.Add(address)
        site.Start()
        ' Only one BeginGetContext is issued, so the listener answers a single request, whatever
        ' its path, with the PNG.
        site.BeginGetContext(Sub(ar)
                                 ' The PNG bytes are written only after the bitmap is drawn red
                                 ' and saved to ms, so ms.Length is the full image size.
                                 Using bmp As New Drawing.Bitmap(16, 16), g = Drawing.Graphics.FromImage(bmp), ms As New MemoryStream, resp = site.EndGetContext(ar).Response
                                     g.Clear(Drawing.Color.Red)
                                     bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
                                     resp.OutputStream.Write(ms.ToArray(), 0, CInt(ms.Length))
                                 End Using
                             End Sub, Nothing)
        Return site
    End Function
End Module

' These tests switch the global CurUserName: they run one at a time.
<Collection("Favs profile")>
Public Class FavoritesTests
    Private Const TwoFavorites As String = "<favorites><category CategoryName=""News""><group GroupName=""Daily"">" &
        "<favorite title=""Site A""><URL>http://127.0.0.1:1/a</URL><alias>sa</alias></favorite>" &
        "<favorite title=""Site B""><URL>http://127.0.0.1:1/b</URL><alias/></favorite></group>" &
        "<group GroupName=""Weekly""/></category></favorites>"

    ' The manager's Save writes the favorite and puts the site's icon in the profile's favicons folder;
    ' InitializeFavorites (as at start and login) shows it with its icon in the favorites menu and the
    ' side-panel tree, and its alias becomes a URL alias.
    <Fact>
    Public Sub ManagerSave_ThenInitializeFavorites_ShowsTheFavoriteInMenuTreeAndAliases()
        Dim folder = FavsHelpers.NewProfile("MyFavorites.xml", "<favorites/>")
        Dim site As String = Nothing
        ' The server and manager are disposed at End Using, after the click has saved and fetched
        ' the icon.
        Using server = IconSite(site), manager As New Hydra.FavoritesManager()
            manager.Show()
            manager.cbCategories.Text = "Work"
            manager.cbGroups.Text = "Tools"
            manager.txUrl.Text = site & "c"
            manager.txTitle.Text = "Site C"
            manager.txAlias.Text = "sc"
            manager.ButtonX2.PerformClick()
        End Using
        Dim saved = XDocument.Load(Path.Combine(folder, "MyFavorites.xml"))
        Assert.Equal(site & "c", saved...<category>.<group>.<favorite>.<URL>.Value)
        ' The icon file is named after the host, 127.0.0.1.ico; pixel (8, 8) lies inside the 16x16
        ' red image.
        Using icon As New Drawing.Bitmap(New MemoryStream(System.IO.File.ReadAllBytes(Path.Combine(folder, "favicons", "127.0.0.1.ico"))))
            Assert.Equal(Drawing.Color.Red.ToArgb(), icon.GetPixel(8, 8).ToArgb())
        End Using

        ' Clearing first proves the alias comes from this InitializeFavorites call and not from an
        ' earlier test on the shared form.
        Main.urlAliases.Clear()
        Hydra.modFavorites.InitializeFavorites(Hydra.ModDeclarations.CurUserName)
        ' The menu nests category, then group, then favorite; Single fails if Work appears twice.
        Dim work = Main.btnFavorites.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Single(Function(i) i.Text = "Work")
        Dim tools = work.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Single(Function(i) i.Text = "Tools")
        Assert.Equal({"Site C"}, MenuTexts(tools.SubItems))
        Assert.Equal(site & "c", tools.SubItems(0).Tag)
        ' The tree keeps the same nesting: the Work node, its first group, then that group's first
        ' favorite.
        Dim node = Main.treefavorites.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "Work").Nodes(0).Nodes(0)
        Assert.Equal("Site C", node.Text)
        Assert.Equal(site & "c", node.Tag)
        Assert.Same(Main.imgFavorites, Main.treefavorites.ImageList)
        ' The favorite's ImageKey names an image in imgFavorites, the tree's list, and its width
        ' of 16 matches the served icon.
        Assert.Equal(16, Main.imgFavorites.Images(node.ImageKey).Width)
        Assert.Equal(site & "c", Main.urlAliases("sc"))
    End Sub

    ' The rules the favorites rest on: a malformed URL saves nothing; the side panel's Delete removes the
    ' selected favorite after the confirm; AddFavorites finds a category's groups under the tag modFavorites writes.
    <Fact>
    Public Sub BadUrlSavesNothing_DeleteRemovesTheSelectedFavorite_AddFavoritesListsTheGroups()
        ' TwoFavorites holds News with Daily (Site A with alias sa, Site B with an empty alias)
        ' and an empty Weekly group.
        Dim folder = FavsHelpers.NewProfile("MyFavorites.xml", TwoFavorites)
        Dim file = Path.Combine(folder, "MyFavorites.xml")
        Using manager As New Hydra.FavoritesManager()
            manager.Show()
            ' "not a url" has no scheme; the check is only that the title never reaches the file.
            manager.txUrl.Text = "not a url"
            manager.txTitle.Text = "Broken"
            manager.ButtonX2.PerformClick()
        End Using
        Assert.DoesNotContain("Broken", System.IO.File.ReadAllText(file))

        Hydra.modFavorites.InitializeFavorites(Hydra.ModDeclarations.CurUserName)
        Dim news = Main.treefavorites.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "News")
        ' Nodes(0).Nodes(1) is News, Daily, Site B, the second favorite.
        Main.treefavorites.SelectedNode = news.Nodes(0).Nodes(1)
        ' The private click handler runs with the button as sender, inside ProfileFolder.Answer
        ' given "Yes" for the confirm.
        ProfileFolder.Answer("Yes", Sub() CallPrivate(Main, "btnDeleteFavorite_Click", Main.btnDeleteFavorite, EventArgs.Empty))
        Assert.DoesNotContain("Site B", System.IO.File.ReadAllText(file))
        Assert.Contains("Site A", System.IO.File.ReadAllText(file))
        ' The node is the one held from before the delete, so the tree must change in place,
        ' leaving one favorite under Daily.
        Assert.Equal(1, news.Nodes(0).Nodes.Count)

        ' The constructor is non-public, so reflection finds it by its exact two-string signature;
        ' the URL goes first, then the title.
        Dim ctor = GetType(Hydra.AddFavorites).GetConstructor(BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(String), GetType(String)}, Nothing)
        Using add As Hydra.AddFavorites = ctor.Invoke({"http://127.0.0.1:1/d", "Site D"})
            add.Show()
            add.cbCategory.SelectedItem = "News"
            ' Both groups come back in file order, the empty Weekly included.
            Assert.Equal({"Daily", "Weekly"}, add.cbGroup.Items.Cast(Of String)().ToArray())
        End Using
    End Sub

    ' With no Favorites folder (Mono) the import still makes its category and "Uncategorized" group; the
    ' folder reader lists a folder of .url files with the address from each file's URL= line.
    <Fact>
    Public Sub ImportIEFavorites_AndTheFolderReaderOnUrlFiles()
        Dim folder = FavsHelpers.NewProfile("MyFavorites.xml", "<favorites/>")
        ' The profile starts with no categories, so the import's category is the only one in the
        ' file.
        Main.ImportIEFavorites()
        Dim saved = XDocument.Load(Path.Combine(folder, "MyFavorites.xml"))
        Assert.Equal("IE Favorites", saved.Root.<category>.@CategoryName)
        Assert.Contains("Uncategorized", saved.Root.<category>.<group>.Select(Function(g) g.@GroupName))

        ' A fake favorites folder: one subfolder, two .url files and a desktop.ini.
        Dim urls = Path.Combine(folder, "ie")
        Directory.CreateDirectory(Path.Combine(urls, "Links"))
        System.IO.File.WriteAllText(Path.Combine(urls, "One.url"), "[InternetShortcut]" & vbCrLf & "URL=http://127.0.0.1:1/one" & vbCrLf)
        System.IO.File.WriteAllText(Path.Combine(urls, "Two.url"), "[InternetShortcut]" & vbCrLf & "URL=http://127.0.0.1:1/two" & vbCrLf)
        System.IO.File.WriteAllText(Path.Combine(urls, "desktop.ini"), "[x]")
        Main.treefavorites.Nodes.Clear()
        CallPrivate(Main, "FavInitFolders", urls)
        Dim nodes = Main.treefavorites.Nodes.Cast(Of TreeNode)().ToDictionary(Function(n) n.Text, Function(n) n.Tag)
        ' Three nodes: the Links folder and the two shortcuts, named without .url and tagged with
        ' the text after URL=, so desktop.ini must not become a node.
        Assert.Equal(3, nodes.Count)
        Assert.True(nodes.ContainsKey("Links"))
        Assert.Equal("http://127.0.0.1:1/one", nodes("One"))
        Assert.Equal("http://127.0.0.1:1/two", nodes("Two"))
    End Sub

    ' The alias list shows favorites' URL aliases and presets' aliases, skipping entries without one.
    <Fact>
    Public Sub UrlAliases_ListsFavoriteAndPresetAliases()
        ' The second preset's alias and Site B's alias element are both empty, so each list
        ' expects one row.
        FavsHelpers.NewProfile("MyFavorites.xml", TwoFavorites,
                   "Presets.xml", "<presets><preset name=""Morning"" alias=""am"" default=""0""/><preset name=""Night"" alias="""" default=""0""/></presets>")
        Using aliases As New Hydra.UrlAliases()
            aliases.Show()
            ' Each row holds the URL or preset name first and the alias in SubItems(1).
            Assert.Equal(1, aliases.lstUrlAlias.Items.Count)
            Assert.Equal("http://127.0.0.1:1/a", aliases.lstUrlAlias.Items(0).Text)
            Assert.Equal("sa", aliases.lstUrlAlias.Items(0).SubItems(1).Text)
            Assert.Equal(1, aliases.lstPresetAlias.Items.Count)
            Assert.Equal("Morning", aliases.lstPresetAlias.Items(0).Text)
            Assert.Equal("am", aliases.lstPresetAlias.Items(0).SubItems(1).Text)
        End Using
    End Sub

    ' The Favorites ribbon's Categories opens the form that organises favorites by category and group.
    <Fact>
    Public Sub Categories_OpensTheFavoritesManager()
        FavsHelpers.NewProfile("MyFavorites.xml", TwoFavorites)
        Dim categories As String() = Nothing
        ' The first lambda takes the categories when f is a FavoritesManager and closes f either
        ' way; categories stays Nothing if no manager reaches it.
        TabsTests.WithDialogs(Sub(f)
                                  If TypeOf f Is Hydra.FavoritesManager Then categories = CType(f, Hydra.FavoritesManager).cbCategories.Items.Cast(Of String)().ToArray()
                                  f.Close()
                              End Sub, Sub() TabsTests.ClickItem(Main.btnFavoriteCategories))
        ' TwoFavorites has only the News category, so exactly one entry is expected.
        Assert.Equal({"News"}, categories)
    End Sub

    ' A link dragged from a page onto a group of the side panel's tree becomes a favorite in that group.
    <Fact>
    Public Sub LinkDroppedOnAGroup_BecomesAFavoriteThere()
        Dim folder = FavsHelpers.NewProfile("MyFavorites.xml", TwoFavorites)
        Hydra.modFavorites.InitializeFavorites(Hydra.ModDeclarations.CurUserName)
        ' Drag events only reach a tree whose AllowDrop is set, so this is checked before raising
        ' them.
        Assert.True(Main.treefavorites.AllowDrop)
        Dim news = Main.treefavorites.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "News")
        ' Expanding News lays out its group nodes, so news.Nodes(1).Bounds, the Weekly node, gives
        ' a real point to drop on.
        news.Expand()
        Dim link As New DataObject(DataFormats.Text, "http://127.0.0.1:1/dropped")
        ' Besides plain text the link carries the UniformResourceLocator format as a
        ' NUL-terminated ASCII stream.
        link.SetData("UniformResourceLocator", New MemoryStream(Text.Encoding.ASCII.GetBytes("http://127.0.0.1:1/dropped" & Chr(0))))
        ' The point sits 2 pixels inside Weekly's top-left corner and is converted to screen
        ' coordinates, which DragEventArgs carries.
        Dim at = Main.treefavorites.PointToScreen(New Drawing.Point(news.Nodes(1).Bounds.X + 2, news.Nodes(1).Bounds.Y + 2))
        ' Control's protected OnDragEnter, OnDragOver and OnDragDrop are invoked in drag order,
        ' each with the same data and point, allowing all effects.
        For Each raise In {"OnDragEnter", "OnDragOver", "OnDragDrop"}
            GetType(Control).GetMethod(raise, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Main.treefavorites, {New DragEventArgs(link, 0, at.X, at.Y, DragDropEffects.All, DragDropEffects.None)})
        Next
        Dim weekly = XDocument.Load(Path.Combine(folder, "MyFavorites.xml")).Root.<category>.<group>.Single(Function(g) g.@GroupName = "Weekly")
        Assert.Equal("http://127.0.0.1:1/dropped", weekly.<favorite>.<URL>.Value)
        ' The dropped URL appears as a child tag under Weekly without another InitializeFavorites
        ' call.
        Assert.Equal({"http://127.0.0.1:1/dropped"}, news.Nodes(1).Nodes.Cast(Of TreeNode)().Select(Function(n) CStr(n.Tag)).ToArray())
    End Sub
End Class
