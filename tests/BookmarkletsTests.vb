Imports System.Windows.Forms

<Collection("Favs profile")>
Public Class BookmarkletsTests
    ' J24: the quick-add dialog saves a javascript: link as a bookmarklet in its category, and the main
    ' window's bookmarklets menu then offers it with its script.
    <Fact>
    Public Sub QuickAdd_SavesTheBookmarklet_AndTheMenuOffersIt()
        Dim folder = FavsHelpers.NewProfile("bookmarklets.xml", "<bookmarklets/>")
        Using add As New Hydra.BookmarkletQuickAdd("javascript:alert(1)")
            add.Show()
            add.cbCategories.Text = "Tools"
            add.txname.Text = "Hello"
            add.btnSave.PerformClick()
        End Using
        Dim saved = XDocument.Load(Path.Combine(folder, "bookmarklets.xml"))
        Assert.Equal("javascript:alert(1)", saved...<bookmarklet>.Single(Function(b) b.@title = "Hello").<script>.Value)

        Main.btnBookmarklets.SubItems.Clear()
        Main.LoadBookmarklets()
        Dim tools = Main.btnBookmarklets.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Single(Function(i) i.Text = "Tools")
        Assert.Equal("Hello", tools.SubItems(0).Text)
        Assert.Equal("javascript:alert(1)", tools.SubItems(0).Tag)
    End Sub

    ' A bookmarklet needs code, a name and a category: without a name nothing is saved.
    <Fact>
    Public Sub QuickAdd_WithoutName_SavesNothing()
        Dim folder = FavsHelpers.NewProfile("bookmarklets.xml", "<bookmarklets/>")
        Using add As New Hydra.BookmarkletQuickAdd("javascript:alert(2)")
            add.Show()
            add.cbCategories.Text = "Tools"
            add.txname.Text = ""
            Answering("OK", Sub() add.btnSave.PerformClick())
        End Using
        Assert.DoesNotContain("alert(2)", System.IO.File.ReadAllText(Path.Combine(folder, "bookmarklets.xml")))
    End Sub
End Class
