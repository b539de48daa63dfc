Imports System.Drawing

Public Class AppearanceTests
    ' The quick-access layout, the colour style and simple mode chosen in one session are saved
    ' when the window closes (the layout in the registry, the rest in Settings.xml) and come back
    ' at the next start. The window takes the style's colour, or the custom colour.
    <Fact>
    Public Sub QatLayoutStyleAndSimpleMode_ComeBackAtTheNextStart()
        Dim folder As String = MainWindowStart.NewProfile()
        Try
            Dim main As Hydra.HydraMain = StartMain()
            Assert.Equal("0,btnAddSiteToFavorites,btnFavorites,btnGoHome,btnHydraHome,btnSettings,btnTranslationGoogle", main.ribbonControl1.QatLayout)
            Assert.True(main.ItemContainer1.Visible)
            Dim black = main.BackColor
            GetType(DevComponents.DotNetBar.BaseItem).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.buttonStyleOffice2007Silver, New Object() {EventArgs.Empty})
            Dim silver = main.BackColor
            Assert.NotEqual(black.ToArgb(), silver.ToArgb())
            main.chkSimple.Checked = True
            Assert.False(main.ItemContainer1.Visible)
            ' As the customize dialog leaves it.
            main.ribbonControl1.QatLayout = "0,btnFavorites,btnPrintPreview"
            main.ribbonControl1.QatLayoutChanged = True
            main.Close()
            Assert.Equal("Silver", Saved(folder, "style"))
            Assert.Equal("True", Saved(folder, "simplified"))

            main = StartMain()
            Try
                Assert.Equal("0,btnFavorites,btnPrintPreview", main.ribbonControl1.QatLayout)
                Assert.True(main.buttonStyleOffice2007Silver.Checked)
                Assert.Equal(silver.ToArgb(), main.BackColor.ToArgb())
                main.buttonStyleCustom.SelectedColor = Color.Teal
                Assert.Equal(Color.Teal.ToArgb(), main.BackColor.ToArgb())
                Assert.True(main.chkSimple.Checked)
                Assert.False(main.ItemContainer1.Visible)
                Assert.Equal("True", Saved(folder, "simplified"))
            Finally
                main.Dispose()
            End Try
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ' Tab colour and Tab colour 2 of the tab menu colour the selected tab only.
    <Fact>
    Public Sub TabMenuColours_PaintTheSelectedTab()
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Try
            Dim mainWindow As IntPtr = main.Handle
            main.tabStrip1.MdiForm = main
            main.CreateNewTab("about:blank")
            main.CreateNewTab("about:blank")
            main.tabStrip1.SelectedTabIndex = 0
            main.colTabColor.SelectedColor = Color.Red
            main.colTabColor2.SelectedColor = Color.Yellow
            Assert.Equal(Color.Red, main.tabStrip1.Tabs(0).BackColor)
            Assert.Equal(Color.Yellow, main.tabStrip1.Tabs(0).BackColor2)
            Assert.True(main.tabStrip1.Tabs(1).BackColor.IsEmpty)
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
