Imports System.Drawing
Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms

' Page commands through the main window's ribbon and the tab's context menu, and the
' page archive dialog against pages served on 127.0.0.1. Mono's WebBrowser has no page engine:
' a tab's Document stays Nothing, so the commands that act on it must end without an error.
Public Class PageTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "hydra-page-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly http As New HttpListener
    Private ReadOnly base As String
    Private ReadOnly profile As New ProfileFolder

    Public Sub New()
        Directory.CreateDirectory(dir)
        base = "http://127.0.0.1:" & DownloadTests.FreePort() & "/"
        http.Prefixes.Add(base)
        http.Start()
        http.BeginGetContext(AddressOf Serve, Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TabsTests.CloseTabs(Hydra.My.MyProject.Forms.HydraMain)
        Application.DoEvents()
        http.Close()
        Directory.Delete(dir, True)
        profile.Dispose()
    End Sub

    ' a.html (a title, an image, two links), b.html, logo.png; 404 for anything else.
    Private Sub Serve(ByVal ar As IAsyncResult)
        Dim ctx As HttpListenerContext
        Try
            ctx = http.EndGetContext(ar)
            http.BeginGetContext(AddressOf Serve, Nothing)
        Catch
            Exit Sub
        End Try
        Using ctx.Response
            Dim body As Byte() = Nothing
            Select Case ctx.Request.Url.AbsolutePath
                Case "/a.html"
                    body = System.Text.Encoding.UTF8.GetBytes("<html><head><title>Page A</title></head><body><h1>Alpha page</h1><img src=""logo.png""><a href=""b.html"">B</a></body></html>")
                Case "/b.html"
                    body = System.Text.Encoding.UTF8.GetBytes("<html><head><title>Page B</title></head><body><p>Beta text</p></body></html>")
                Case "/logo.png"
                    Using bmp As New Bitmap(4, 4), ms As New MemoryStream()
                        bmp.Save(ms, Imaging.ImageFormat.Png)
                        body = ms.ToArray()
                    End Using
                    ctx.Response.ContentType = "image/png"
            End Select
            If body Is Nothing Then
                ctx.Response.StatusCode = 404
            Else
                ctx.Response.OutputStream.Write(body, 0, body.Length)
            End If
        End Using
    End Sub

    Private Shared ReadOnly Property Main As Hydra.HydraMain
        Get
            Dim m = Hydra.My.MyProject.Forms.HydraMain
            If Not m.Visible Then
                ' Shown as at start; the start's dialogs (login, restore prompt) are closed.
                TabsTests.WithDialogs(Sub(f) f.Close(), Sub()
                                                  m.Show()
                                                  For i As Integer = 1 To 20
                                                      Application.DoEvents()
                                                  Next
                                              End Sub)
            End If
            Return m
        End Get
    End Property

    ' A tab on the address, the main window's active child.
    Private Function OpenTab(ByVal url As String) As Hydra.frmBrowser
        Main.CreateNewTab(url)
        Return CType(Main.ActiveMdiChild, Hydra.frmBrowser)
    End Function

    ' A dialog's caption and message (Mono's message box keeps its message in a field).
    Private Shared Function Texts(ByVal f As Form) As String
        Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return f.GetType().Name & "|" & f.Text & "|" & If(message Is Nothing, "", CStr(message.GetValue(f)))
    End Function

    ' The archive dialog saves the page as MHT (its parts in a folder beside it), HTML only, complete
    ' (HTML + parts folder) and text, and builds the MHT in memory for Form2; Open is enabled only by a
    ' save; a new address sets the targets back to the folder, so the second page gets its own files.
    <Fact>
    Public Sub ArchiveDialog_SavesTwoPagesAsMhtHtmlCompleteText()
        Using dlg As New Hydra.frmDownloadAll(base & "a.html")
            dlg.Show()
            Application.DoEvents()
            Assert.False(dlg.btnViewMht.Enabled)
            Assert.False(dlg.btnViewText.Enabled)
            dlg.MhtFileTextBox.Text = dir
            dlg.HtmlFileTextBox.Text = dir
            dlg.CompleteFileTextBox.Text = Path.Combine(dir, "complete") & Path.DirectorySeparatorChar
            dlg.TextFileTextBox.Text = dir
            dlg.DiskPermRadioButton.Checked = True
            Dim name As String = "127.0.0.1_" & New Uri(base).Port & "_a.html"

            ProfileFolder.Handle(dlg, "btnSaveOnDisk_Click", EventArgs.Empty)
            Assert.Equal(Path.Combine(dir, name & ".mht"), dlg.MhtFileTextBox.Text)
            Assert.True(dlg.btnViewMht.Enabled)
            Dim mht As String = System.IO.File.ReadAllText(dlg.MhtFileTextBox.Text)
            Assert.Contains("Subject: Page A", mht)
            Assert.Contains("Content-Location: " & base & "logo.png", mht)
            Assert.True(System.IO.File.Exists(Path.Combine(dir, name & "_files", "logo.png")))

            ProfileFolder.Handle(dlg, "btnSaveHTML_Click", EventArgs.Empty)
            Assert.Contains("src=""" & base & "logo.png""", System.IO.File.ReadAllText(Path.Combine(dir, name & ".htm")))
            ProfileFolder.Handle(dlg, "btnBuildFile_Click", EventArgs.Empty)
            Assert.Contains("src=""" & name & "_files/logo.png""", System.IO.File.ReadAllText(Path.Combine(dir, "complete", name & ".htm")))
            Assert.True(System.IO.File.Exists(Path.Combine(dir, "complete", name & "_files", "logo.png")))
            ProfileFolder.Handle(dlg, "btnSaveText_Click", EventArgs.Empty)
            Assert.Contains("Alpha page", System.IO.File.ReadAllText(Path.Combine(dir, name & ".txt")))
            Assert.True(dlg.btnViewText.Enabled)

            Dim shown As String = Nothing
            TabsTests.WithDialogs(Sub(f)
                            shown = CType(f, Hydra.Form2).Data
                            f.Close()
                        End Sub, Sub() ProfileFolder.Handle(dlg, "BuildMhtMemorybtn_Click", EventArgs.Empty))
            Assert.Contains("Subject: Page A", shown)

            dlg.urlTextBox.Text = base & "b.html"
            Assert.Equal(AppDomain.CurrentDomain.BaseDirectory, dlg.MhtFileTextBox.Text)
            Assert.Equal(AppDomain.CurrentDomain.BaseDirectory, dlg.TextFileTextBox.Text)
            dlg.MhtFileTextBox.Text = dir
            ProfileFolder.Handle(dlg, "btnSaveOnDisk_Click", EventArgs.Empty)
            Assert.Contains("Subject: Page B", System.IO.File.ReadAllText(Path.Combine(dir, "127.0.0.1_" & New Uri(base).Port & "_b.html.mht")))
            Assert.Contains("Subject: Page A", System.IO.File.ReadAllText(Path.Combine(dir, name & ".mht")))
        End Using
    End Sub

    ' The archive dialog's checks: a page that cannot be fetched or a target that cannot be written saves nothing,
    ' leaves the target box as it was and Open disabled, and says why.
    <Fact>
    Public Sub ArchiveDialog_BadAddressOrUnwritableTarget_SavesNothing()
        Dim blocker As String = Path.Combine(dir, "file")
        System.IO.File.WriteAllText(blocker, "")
        Using dlg As New Hydra.frmDownloadAll("http://127.0.0.1:1/none.html")
            dlg.Show()
            Application.DoEvents()
            dlg.MhtFileTextBox.Text = dir
            ProfileFolder.Answer("OK", Sub() ProfileFolder.Handle(dlg, "btnSaveOnDisk_Click", EventArgs.Empty))
            Assert.Equal(dir, dlg.MhtFileTextBox.Text)
            Assert.False(dlg.btnViewMht.Enabled)

            dlg.urlTextBox.Text = base & "a.html"
            Dim target As String = Path.Combine(blocker, "a.htm")
            dlg.HtmlFileTextBox.Text = target
            dlg.TextFileTextBox.Text = target
            ProfileFolder.Answer("OK", Sub() ProfileFolder.Handle(dlg, "btnSaveHTML_Click", EventArgs.Empty))
            ProfileFolder.Answer("OK", Sub() ProfileFolder.Handle(dlg, "btnSaveText_Click", EventArgs.Empty))
            Assert.Equal(target, dlg.HtmlFileTextBox.Text)
            Assert.False(dlg.btnViewHTML.Enabled)
            Assert.False(dlg.btnViewText.Enabled)
        End Using
        Assert.Equal(New String() {blocker}, Directory.GetFileSystemEntries(dir))
    End Sub

    ' The page's "save as picture" draws the page control and saves it under the name chosen in
    ' the save dialog; Cancel saves nothing.
    <Fact>
    Public Sub SaveAsPicture_SavesTheDrawnPage_CancelSavesNothing()
        Dim tab = OpenTab(base & "a.html")
        Dim picture As String = Path.Combine(dir, "page.png")
        tab.saveFileDialog1.FileName = picture
        ProfileFolder.Answer("Save", Sub() TabsTests.ClickItem(tab.btnsaveAsImageShortcut))
        Using img As Image = Image.FromFile(picture)
            Assert.Equal(tab.wb.Size, img.Size)
        End Using

        Dim other As String = Path.Combine(dir, "cancelled.png")
        tab.saveFileDialog1.FileName = other
        ProfileFolder.Answer("Cancel", Sub() TabsTests.ClickItem(tab.btnsaveAsImageShortcut))
        Assert.False(System.IO.File.Exists(other))
    End Sub

    ' With no page document (Mono): every ribbon and context-menu command ends
    ' without an error. View source and the document explorer open their windows on the tab's address,
    ' the element properties window opens empty, "Left to right" switches the direction checks, and the
    ' image savers report the missing document through their own messages.
    <Fact>
    Public Sub PageCommands_WithNoDocument_EndWithoutError()
        Dim tab = OpenTab(base & "a.html")
        Assert.Null(tab.wb.Document)
        Dim m = Main
        m.txFind.TextBox.Text = "Alpha"
        For Each item As DevComponents.DotNetBar.BaseItem In New DevComponents.DotNetBar.BaseItem() {
                m.buttonFileSaveAs, m.btnPageSetup, m.btnPrintPreview, m.buttonPrint, m.btnDocumentProperties,
                m.btnInlineFind, m.btnFindDown, m.btnFindUp, m.btnHighlight, m.btnGrabScreen,
                m.btnZoomIn, m.btnZoomOut, m.btnZoom500, m.btnZoom200, m.btnZoom150, m.btnZoom100, m.btnZoom75, m.btnZoom50, m.btnZoom,
                m.btnFontSize, m.btnLarge, m.btnLarger, m.btnNormalFont, m.btnSmaller, m.btnSmallest,
                m.btnCut, m.btnCopy, m.btnPaste, m.btnSelectAll, m.btnExtractLinks,
                tab.bCut, tab.bCopy, tab.bPaste, tab.bSelectAll, tab.mnuPaste1}
            TabsTests.ClickItem(item)
        Next
        Assert.Same(tab, Assert.Single(m.MdiChildren))

        TabsTests.ClickItem(m.btnViewSource)
        TabsTests.ClickItem(tab.btnPageSourceShortcut)
        TabsTests.ClickItem(m.btnDocExplorer)
        TabsTests.ClickItem(tab.ElemToolStripMenuItem1)
        TabsTests.ClickItem(tab.btnLinkPropertiesShortcut)
        TabsTests.ClickItem(tab.btnImagePropertiesShortcut)
        Dim opened = Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot m AndAlso f.MdiParent Is Nothing AndAlso f.Visible).ToList()
        Try
            Assert.Equal(2, opened.Where(Function(f) f.Text = "Source: " & base & "a.html").Count())
            Assert.Single(opened.OfType(Of Hydra.frmDocExplorer)())
            Dim props = opened.OfType(Of Hydra.frmProperties)().ToList()
            Assert.Equal(3, props.Count)
            Assert.All(props, Sub(p) Assert.Empty(p.lvProps.Items))
        Finally
            opened.ForEach(Sub(f) f.Dispose())
        End Try

        TabsTests.ClickItem(tab.btnRightToLeftShortcut)
        Assert.True(tab.btnRightToLeftShortcut.Checked)
        Assert.False(tab.btnLeftToRightShortcut.Checked)
        TabsTests.ClickItem(tab.btnLeftToRightShortcut)
        Assert.False(tab.btnRightToLeftShortcut.Checked)
        Assert.True(tab.btnLeftToRightShortcut.Checked)

        Dim shown As New List(Of String)
        TabsTests.WithDialogs(Sub(f)
                        shown.Add(Texts(f))
                        f.Close()
                    End Sub, Sub()
                                 TabsTests.ClickItem(CType(GetType(Hydra.HydraMain).GetProperty("btnExtractImages", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m), DevComponents.DotNetBar.BaseItem))
                                 TabsTests.ClickItem(tab.btnSaveAllImagesShortcut)
                                 TabsTests.ClickItem(tab.mnuCopy1)
                             End Sub)
        Assert.Equal(3, shown.Count)
        Assert.Contains("System exception. Description: ", shown(0))
        Assert.Contains("System exception occured. Description: ", shown(1))
        Assert.StartsWith("frmError|", shown(2))
    End Sub

    ' Find rules: an empty find box searches the last term again; the highlight colour picked is kept
    ' in the registry (HKCU\Software\Hydra\Settings\Highlight) as its ARGB number.
    <Fact>
    Public Sub Find_EmptyBoxKeepsLastTerm_HighlightColourStored()
        OpenTab(base & "a.html")
        Dim m = Main
        m.txFind.TextBox.Text = "Alpha"
        TabsTests.ClickItem(m.btnInlineFind)
        m.txFind.TextBox.Text = ""
        TabsTests.ClickItem(m.btnFindDown)
        TabsTests.ClickItem(m.btnHighlight)
        Assert.Equal("Alpha", Hydra.ModDeclarations.sFindText)
        m.txFind.TextBox.Text = "Beta"
        TabsTests.ClickItem(m.btnFindUp)
        Assert.Equal("Beta", Hydra.ModDeclarations.sFindText)

        Dim stored = Function() Global.Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Hydra\Settings", "Highlight", Nothing)
        m.cpHighlight.SelectedColor = Color.Yellow
        Assert.Equal("-256", stored())
        m.cpHighlight.SelectedColor = Color.FromArgb(255, 0, 128, 255)
        Assert.Equal(Color.FromArgb(255, 0, 128, 255).ToArgb().ToString(), stored())
    End Sub
End Class
