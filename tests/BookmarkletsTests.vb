Imports System.Windows.Forms

<Collection("Favs profile")>
Public Class BookmarkletsTests
    ' The quick-add dialog saves a javascript: link as a bookmarklet in its category (with its
    ' addresses; a row left empty is none), and the main window's bookmarklets menu then offers it.
    <Fact>
    Public Sub QuickAdd_SavesTheBookmarklet_AndTheMenuOffersIt()
        Dim folder = FavsHelpers.NewProfile("bookmarklets.xml", "<bookmarklets/>")
        Using add As New Hydra.BookmarkletQuickAdd("javascript:alert(1)")
            add.Show()
            add.cbCategories.Text = "Tools"
            add.txname.Text = "Hello"
            add.dgURLs.Rows.Add("http://127.0.0.1/a")
            add.dgURLs.Rows.Add()
            add.btnSave.PerformClick()
        End Using
        Dim saved = XDocument.Load(Path.Combine(folder, "bookmarklets.xml"))
        Assert.Equal("javascript:alert(1)", saved...<bookmarklet>.Single(Function(b) b.@title = "Hello").<script>.Value)
        Assert.Equal({"http://127.0.0.1/a"}, saved...<url>.Select(Function(u) u.Value))

        Main.btnBookmarklets.SubItems.Clear()
        Main.LoadBookmarklets()
        Dim tools = Main.btnBookmarklets.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Single(Function(i) i.Text = "Tools")
        Assert.Equal("Hello", tools.SubItems(0).Text)
        Assert.Equal("javascript:alert(1)", tools.SubItems(0).Tag)
    End Sub

    ' At start: hydramain_Shown loads the bookmarklets on a worker thread; the ribbon's category menu then
    ' opens on its bookmarklets (at full size: a menu made off the UI thread stayed a few pixels high at 0,0).
    <Fact>
    Public Sub BookmarkletsLoadedOnAWorkerThread_CategoryMenuOpens()
        FavsHelpers.NewProfile("bookmarklets.xml", "<bookmarklets><category name=""Tools"">" &
            "<bookmarklet title=""A""><script>javascript:1</script></bookmarklet>" &
            "<bookmarklet title=""B""><script>javascript:2</script></bookmarklet></category></bookmarklets>")
        Main.btnBookmarklets.SubItems.Clear()
        Dim loader As New Threading.Thread(AddressOf Main.LoadBookmarklets)
        loader.Start()
        loader.Join()
        Dim views = GetType(DevComponents.DotNetBar.BaseItem).GetField("Views", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim tools = Main.btnBookmarklets.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Single(Function(i) i.Text = "Tools")
        Dim button = CType(views.GetValue(Main.btnBookmarklets), List(Of ToolStripItem)).OfType(Of ToolStripDropDownItem)().First()
        Dim menu = CType(views.GetValue(tools), List(Of ToolStripItem)).OfType(Of ToolStripMenuItem)().First()
        button.Owner.PerformLayout()
        Try
            button.ShowDropDown()
            menu.ShowDropDown()
            Application.DoEvents()
            Assert.Equal({"A", "B"}, menu.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            Assert.True(menu.DropDown.Height >= menu.DropDownItems(1).Bounds.Bottom, "menu height " & menu.DropDown.Height)
        Finally
            menu.HideDropDown()
            button.HideDropDown()
        End Try
    End Sub

    ' A bookmarklet needs code, a name and a category: without a name nothing is saved. Without the
    ' profile file the save fails: the dialog says so and stays open.
    <Fact>
    Public Sub QuickAdd_WithoutNameOrFile_SavesNothing()
        Dim folder = FavsHelpers.NewProfile("bookmarklets.xml", "<bookmarklets/>")
        Using add As New Hydra.BookmarkletQuickAdd("javascript:alert(2)")
            add.Show()
            add.cbCategories.Text = "Tools"
            add.txname.Text = ""
            ProfileFolder.Answer("OK", Sub() add.btnSave.PerformClick())
            Assert.DoesNotContain("alert(2)", System.IO.File.ReadAllText(Path.Combine(folder, "bookmarklets.xml")))
            System.IO.File.Delete(Path.Combine(folder, "bookmarklets.xml"))
            add.txname.Text = "Hello"
            Assert.Equal(1, ProfileFolder.Answer("OK", Sub() add.btnSave.PerformClick()))
            Assert.True(add.Visible)
        End Using
    End Sub

    ' The editor's Delete takes the selected bookmarklet out of the file, the tree and the main
    ' window's menu.
    <Fact>
    Public Sub Editor_Delete_RemovesTheBookmarkletEverywhere()
        Dim folder = FavsHelpers.NewProfile("bookmarklets.xml", "<bookmarklets><category name=""Tools"">" &
            "<bookmarklet title=""A""><script>javascript:1</script></bookmarklet>" &
            "<bookmarklet title=""B""><script>javascript:2</script></bookmarklet></category></bookmarklets>")
        Main.btnBookmarklets.SubItems.Clear()
        Main.LoadBookmarklets()
        Using editor As New Hydra.Bookmarklets
            editor.Show()
            editor.treeItems.SelectedNode = editor.treeItems.Nodes(0).Nodes(0)
            editor.ButtonX3.PerformClick()
            Assert.Equal({"B"}, editor.treeItems.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        End Using
        Assert.Equal({"B"}, XDocument.Load(Path.Combine(folder, "bookmarklets.xml"))...<bookmarklet>.Select(Function(b) b.@title))
        Dim tools = Main.btnBookmarklets.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Single(Function(i) i.Text = "Tools")
        Assert.Equal({"B"}, tools.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Select(Function(i) i.Text))
    End Sub
End Class
