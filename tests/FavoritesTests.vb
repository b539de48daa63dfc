' AddFavorites, the favorites manager and the IE import store a favorite with AddToFavorites; at start
' and at every login InitializeFavorites shows MyFavorites.xml in the favorites menu and the sidebar.
Public Class FavoritesTests
    <Fact>
    Public Sub AddedFavorite_IsShownByInitializeFavorites()
        Dim user As String = "test-" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "profiles", user)
        Directory.CreateDirectory(folder)
        Try
            Hydra.ModDeclarations.CurUserName = user
            Hydra.modFavorites.AddToFavorites("http://127.0.0.1:8080/news.html", "News", Now.ToString, Now.ToString, "Daily", "Local news", "ln", "127.0.0.1.ico")
            Assert.True(File.Exists(Path.Combine(folder, "MyFavorites.xml")))

            Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
            main.btnFavorites.SubItems.Clear()
            main.treefavorites.Nodes.Clear()
            Hydra.modFavorites.InitializeFavorites(user)

            Dim category = main.btnFavorites.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem).Single(Function(i) i.Text = "News")
            Dim group = category.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem).Single(Function(i) i.Text = "Daily")
            Dim favorite = group.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem).Single()
            Assert.Equal("Local news", favorite.Text)
            Assert.Equal("http://127.0.0.1:8080/news.html", favorite.Tag)
            Dim node = main.treefavorites.Nodes.Cast(Of System.Windows.Forms.TreeNode).Single(Function(n) n.Text = "News").Nodes(0).Nodes(0)
            Assert.Equal("Local news", node.Text)
            Assert.Equal("http://127.0.0.1:8080/news.html", node.Tag)
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
