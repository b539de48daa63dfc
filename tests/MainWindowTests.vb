Public Class MainWindowTests
    ' The main window builds its ribbon, MDI tab strip and side panel when it is created; Login and
    ' FormClosing rely on the side panel's four fixed tabs.
    <Fact>
    Public Sub MainWindow_IsCreatedWithRibbonTabStripAndSidePanel()
        Using main As New Hydra.HydraMain()
            Assert.True(main.IsMdiContainer)
            Assert.True(main.Controls.Contains(main.ribbonControl1))
            Assert.True(main.Controls.Contains(main.tabStrip1))
            Dim titles As New List(Of String)
            For Each t As DevComponents.DotNetBar.TabItem In main.TabControl1.Tabs
                titles.Add(t.Text)
                Assert.Equal(t.Text, CStr(t.AttachedControl.Tag))
            Next
            Assert.Equal(New String() {"Favorites", "RSS", "Radio", "History"}, titles)
        End Using
    End Sub
End Class
