Imports System.Windows.Forms

Public Class BrowserTabTests
    ' A new tab is an frmBrowser child of the main window with its own tab in the MDI tab strip,
    ' navigated through exBrowser.Navigate2; closing it keeps its address for "reopen closed tab".
    <Fact>
    Public Sub CreateNewTab_OpensABrowserTabAndClosingItKeepsItsAddress()
        ' The tab reports to the main window's default instance, as the program's own main form is.
        ' That window is not shown (its Load would start the login dialog); its window exists and
        ' its tab strip follows the MDI children, as Load makes it do.
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Try
            Dim mainWindow As IntPtr = main.Handle
            main.tabStrip1.MdiForm = main

            main.CreateNewTab("http://127.0.0.1:9/start.html")

            Dim tab As Hydra.frmBrowser = Assert.IsType(Of Hydra.frmBrowser)(Assert.Single(main.MdiChildren))
            Assert.Equal("http://127.0.0.1:9/start.html", tab.wb.Url.ToString)
            Assert.Same(tab, tab.wb.Parent)
            Assert.Single(main.tabStrip1.Tabs)

            ' A tab in the shown program has its window; this one is made here, as its parent is hidden.
            Dim tabWindow As IntPtr = tab.Handle
            tab.Close()
            Application.DoEvents()
            Assert.True(tab.IsDisposed)
            Assert.Equal("http://127.0.0.1:9/start.html", main.LastActiveTab(main.LastActiveTab.Count).ToString)
        Finally
            main.Dispose()
        End Try
    End Sub
End Class
