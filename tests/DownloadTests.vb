Imports System.Net
Imports System.Windows.Forms

' The forms' default instances (My.Forms) belong to the thread that uses them, and the
' DataDirectory is one per process: test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The download manager (Download form with HTTP_Download/FTP_Download) against servers on 127.0.0.1
' that the tests start themselves.
Public Class DownloadTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "hydra-dl-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly data As Byte() = Enumerable.Range(0, 300000).Select(Function(i) CByte(i Mod 251)).ToArray()
    Private ReadOnly http As New HttpListener
    Private ReadOnly httpBase As String

    Public Sub New()
        Directory.CreateDirectory(dir)
        httpBase = "http://127.0.0.1:" & FreePort() & "/"
        http.Prefixes.Add(httpBase)
        http.Start()
        http.BeginGetContext(AddressOf Serve, Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        http.Close()
        Directory.Delete(dir, True)
    End Sub

    Friend Shared Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ' The page served under any name ending in .html.
    Private page As String = ""

    ' Serves data under any name ending in .bin or .zip (honouring "Range: bytes=N-" unless the name
    ' has "norange"), 404 for anything else.
    Private Sub Serve(ByVal ar As IAsyncResult)
        Dim ctx As HttpListenerContext
        Try
            ctx = http.EndGetContext(ar)
            http.BeginGetContext(AddressOf Serve, Nothing)
        Catch
            Exit Sub
        End Try
        Using ctx.Response
            If ctx.Request.Url.AbsolutePath.EndsWith(".html") Then
                Dim body As Byte() = Text.Encoding.UTF8.GetBytes(page)
                ctx.Response.OutputStream.Write(body, 0, body.Length)
                Exit Sub
            End If
            If Not (ctx.Request.Url.AbsolutePath.EndsWith(".bin") OrElse ctx.Request.Url.AbsolutePath.EndsWith(".zip")) Then
                ctx.Response.StatusCode = 404
                Exit Sub
            End If
            Dim from As Integer = 0
            Dim range As String = ctx.Request.Headers("Range")
            If range IsNot Nothing AndAlso Not ctx.Request.Url.AbsolutePath.Contains("norange") Then
                from = CInt(range.Substring(6).TrimEnd("-"c))
                ctx.Response.StatusCode = 206
                ctx.Response.AddHeader("Content-Range", "bytes " & from & "-" & (data.Length - 1) & "/" & data.Length)
            End If
            ctx.Response.ContentType = "application/octet-stream"
            ctx.Response.ContentLength64 = data.Length - from
            If ctx.Request.Url.AbsolutePath.Contains("slow") AndAlso from = 0 Then
                ' A first request for a "slow" name gets its bytes over some seconds (a resume at once).
                Try
                    For i As Integer = 0 To data.Length - 1 Step 4096
                        ctx.Response.OutputStream.Write(data, i, Math.Min(4096, data.Length - i))
                        Threading.Thread.Sleep(40)
                    Next
                Catch ' the client went away (paused)
                End Try
                Exit Sub
            End If
            If ctx.Request.HttpMethod <> "HEAD" Then ctx.Response.OutputStream.Write(data, from, data.Length - from)
        End Using
    End Sub

    ' The manager as the program shows it (its timer starts queued transfers and shows their
    ' progress); an empty clipboard, which it would otherwise offer as a new download.
    Private Shared Function ShownManager() As Hydra.Download
        Clipboard.Clear()
        Dim manager As New Hydra.Download
        manager.Show()
        Return manager
    End Function

    ' Pumps messages until every row of the list has left "Downloading"/"Download".
    Private Shared Sub WaitForRows(ByVal grid As DataGridView)
        Dim until As Date = Now.AddSeconds(20)
        Do While Now < until AndAlso grid.Rows.Cast(Of DataGridViewRow)().Any(Function(r) CStr(r.Cells(5).Value).StartsWith("Download"))
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Starts an anonymous read-only FTP server (Debian's python3-pyftpdlib, under /usr/bin/python3) on a free port, serving dir\ftp.
    Private Function StartFtp(ByRef port As Integer) As Process
        Dim root As String = Path.Combine(dir, "ftp")
        Directory.CreateDirectory(root)
        port = FreePort()
        Dim server As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -d " & root) With {.UseShellExecute = False, .RedirectStandardError = True})
        server.BeginErrorReadLine()
        Dim until As Date = Now.AddSeconds(10)
        Do
            Try
                Using c As New Sockets.TcpClient("127.0.0.1", port)
                End Using
                Return server
            Catch ex As Sockets.SocketException
                If Now > until Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Function

    ' The download manager's checks: a blank target is refused (the row stays "Download"), a missing file ends as
    ' "Error", and a partial file whose server ignores Range is fetched again whole.
    <Fact>
    Public Sub HttpDownloads_BlankTargetMissingFileAndNoResume()
        Dim partFile As String = Path.Combine(dir, "norange.bin")
        File.WriteAllBytes(partFile, data.Take(1000).ToArray())
        Using manager As Hydra.Download = ShownManager()
            Hydra.Module1.GLO_MAX_CLIENT = 3
            manager.refreshList({httpBase & "a.bin", "", "", "", "HTTP"})
            manager.refreshList({httpBase & "missing.txt", Path.Combine(dir, "missing.txt"), "", "", "HTTP"})
            manager.refreshList({httpBase & "norange.bin", partFile, "", "", "HTTP"})
            Dim until As Date = Now.AddSeconds(20)
            Do While Now < until AndAlso manager.dgvDownloads.Rows.Cast(Of DataGridViewRow)().Any(Function(r) CStr(r.Cells(5).Value) = "Downloading")
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Dim rows = manager.dgvDownloads.Rows.Cast(Of DataGridViewRow)().ToList()
            Assert.Equal({"Download", "Error", "Done"}, rows.Select(Function(r) CStr(r.Cells(5).Value)))
            Assert.Contains("Source/Target Cannot be Blank", CStr(rows(0).Cells(9).Value))
            Assert.Contains("Exception on Download", CStr(rows(1).Cells(9).Value))
            Assert.Equal(data, File.ReadAllBytes(partFile))
        End Using
    End Sub

    ' From browsing: the tab's navigation to a .zip (the handler the page engine calls) is cancelled
    ' and opens the manager with the address; OK in its add dialog (pressed by a timer) starts the transfer
    ' into the download folder.
    <Fact>
    Public Sub NavigatingToAZip_OpensTheManager_WhichDownloadsIt()
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        main.UseDownloadManager = True
        main.DownloaderRunning = False
        main.DownloadSavePath = dir
        Using tab As New Hydra.frmBrowser, answer As New Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        For Each w In Application.OpenForms.OfType(Of Hydra.winAdd_HttpDownload)().ToList()
                                            w.btnOK.PerformClick()
                                        Next
                                    End Sub
            answer.Start()
            Dim args As New Hydra.exBrowser.WebBrowserNavigatingExtendedEventArgs(New Uri(httpBase & "g.zip"), "")
            GetType(Hydra.frmBrowser).GetMethod("wb_NavigatingExtended", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tab, {tab.wb, args})
            Assert.True(args.Cancel)
        End Using
        Using manager As Hydra.Download = Application.OpenForms.OfType(Of Hydra.Download)().Single()
            Assert.Equal(1, manager.dgvDownloads.Rows.Count)
            WaitForRows(manager.dgvDownloads)
            Assert.Equal("Done", manager.dgvDownloads.Rows(0).Cells(5).Value)
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "g.zip")))
        End Using
    End Sub

    ' Stop all: with a row selected, winStopDownload sets every unfinished row's command to "Pause"; the
    ' transfers stop short and wait ("Download"), and Start on the selected rows resumes them where
    ' they stopped (Range) to the whole file.
    <Fact>
    Public Sub StopAll_PausesEveryRow_StartResumesThem()
        Dim waitStop As Integer = Hydra.Module1.GLO_TIME_WAIT_STOP
        Using manager As Hydra.Download = ShownManager(), user As New Timer With {.Interval = 100}
            Try
                Hydra.Module1.GLO_MAX_CLIENT = 2
                Hydra.Module1.GLO_TIME_WAIT_STOP = 500
                Dim targets As String() = {Path.Combine(dir, "slow1.bin"), Path.Combine(dir, "slow2.bin")}
                Dim rows As New List(Of DataGridViewRow)
                Dim commands As String() = Nothing
                ' The user presses Stop all once data comes in (the transfers' loops pump the window's messages).
                AddHandler user.Tick, Sub()
                                          If Not targets.Any(Function(t) File.Exists(t) AndAlso New FileInfo(t).Length > 0) Then Exit Sub
                                          user.Stop()
                                          rows(0).Selected = True
                                          manager.btnStop.PerformClick()
                                          commands = rows.Select(Function(r) CStr(r.Cells(8).Value)).ToArray()
                                      End Sub
                For Each target As String In targets
                    manager.refreshList({httpBase & Path.GetFileName(target), target, "", "", "HTTP"})
                Next
                rows.AddRange(manager.dgvDownloads.Rows.Cast(Of DataGridViewRow)())
                user.Start()
                Dim until As Date = Now.AddSeconds(10)
                Do While Now < until AndAlso (commands Is Nothing OrElse rows.Any(Function(r) CStr(r.Cells(5).Value) = "Downloading"))
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
                Assert.Equal({"Pause", "Pause"}, commands)
                Assert.Equal({"Download", "Download"}, rows.Select(Function(r) CStr(r.Cells(5).Value)))
                Assert.All(rows, Sub(r) Assert.Contains("Download Paused", CStr(r.Cells(9).Value)))
                Assert.All(targets, Sub(t) Assert.InRange(New FileInfo(t).Length, 1, data.Length - 1))
                rows(1).Selected = True
                manager.btnStart.PerformClick()
                WaitForRows(manager.dgvDownloads)
                Assert.Equal({"Done", "Done"}, rows.Select(Function(r) CStr(r.Cells(5).Value)))
                Assert.All(rows, Sub(r) Assert.Contains("Resume at", CStr(r.Cells(9).Value)))
                Assert.All(targets, Sub(t) Assert.Equal(data, File.ReadAllBytes(t)))
                manager.btnStop.PerformClick() ' finished rows are not paused
                Assert.Equal({"Start", "Start"}, rows.Select(Function(r) CStr(r.Cells(8).Value)))
            Finally
                Hydra.Module1.GLO_TIME_WAIT_STOP = waitStop
            End Try
        End Using
    End Sub

    ' Details: the window shows the current row's name, source, target and log, and each tick
    ' of its timer follows the row (log, received / size, %).
    <Fact>
    Public Sub Details_ShowTheCurrentRow_AndFollowIt()
        Using manager As Hydra.Download = ShownManager()
            Hydra.Module1.GLO_MAX_CLIENT = 2
            manager.refreshList({httpBase & "h.bin", Path.Combine(dir, "h.bin"), "", "", "HTTP"})
            manager.refreshList({httpBase & "i.bin", Path.Combine(dir, "i.bin"), "", "", "HTTP"})
            WaitForRows(manager.dgvDownloads)
            manager.dgvDownloads.CurrentCell = manager.dgvDownloads.Rows(1).Cells(0)
            manager.btnDetails.PerformClick()
            Using details As Hydra.winDetailDownload = Application.OpenForms.OfType(Of Hydra.winDetailDownload)().Single()
                Dim row As DataGridViewRow = manager.dgvDownloads.Rows(1)
                Assert.Equal("i.bin", details.Text)
                Assert.Equal(httpBase & "i.bin", details.txtSource.Text)
                Assert.Equal(Path.Combine(dir, "i.bin"), details.txtTarget.Text)
                Assert.Contains("Finished Downloading", details.txtLog.Text)
                row.Cells(9).Value &= "more" & vbNewLine
                ProfileFolder.Handle(details, "timer_refresh_Tick", EventArgs.Empty)
                Assert.EndsWith("more", details.txtLog.Text.TrimEnd())
                Assert.Equal(CStr(row.Cells(2).Value) & " / " & CStr(row.Cells(1).Value), details.txtDownLoad.Text)
                Assert.Equal(100, details.txtProgess.Value)
                details.btnClose.PerformClick()
                Assert.False(details.Visible)
            End Using
        End Using
    End Sub

    ' Preferences: a missing folder is refused with the message (the dialog stays); a new folder
    ' and a count are saved (folder made, GLO_*, My.Settings, the main window, the profile's
    ' Settings.xml) and come back in the next dialog and as the next add dialog's target.
    <Fact>
    Public Sub Preferences_MissingFolderRefused_SavedAndReadBack()
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Dim before As Integer = Hydra.My.MySettings.Default.DownloadMaxClients
        Dim savePath As String = main.DownloadSavePath
        Dim folder As String = Path.Combine(dir, "saved here")
        Using profile As New ProfileFolder
            File.WriteAllText(profile.FilePath("Settings.xml"), "<settings><downloadsavepath>/tmp/</downloadsavepath></settings>")
            Try
                Using prefs As New Hydra.winPref
                    prefs.Show()
                    prefs.txtSavePath.Text = ""
                    prefs.txMaxClients.Text = "3"
                    ProfileFolder.Answer("OK", Sub() prefs.btnSave1.PerformClick())
                    Assert.True(prefs.Visible)
                    prefs.txtSavePath.Text = folder
                    prefs.btnSave1.PerformClick()
                    Assert.False(prefs.Visible)
                End Using
                Assert.True(Directory.Exists(folder))
                Assert.Equal(3, Hydra.My.MySettings.Default.DownloadMaxClients)
                Assert.Equal(folder, main.DownloadSavePath)
                Dim saved As New System.Xml.XmlDocument()
                saved.Load(profile.FilePath("Settings.xml"))
                Assert.Equal(folder, saved.SelectSingleNode("/settings/downloadsavepath").InnerText)
                Hydra.Module1.GLO_PATH_SAVE = ""
                Hydra.Module1.GLO_MAX_CLIENT = 1
                Hydra.Module1.load_Preference()
                Using prefs As New Hydra.winPref
                    prefs.Show()
                    Assert.Equal(folder, prefs.txtSavePath.Text)
                    Assert.Equal("3", prefs.txMaxClients.Text)
                End Using
                Using add As New Hydra.winAdd_HttpDownload(httpBase & "p.zip")
                    add.Show()
                    Assert.Equal(Path.Combine(folder, "p.zip"), add.txtTarget.Text)
                End Using
            Finally
                Hydra.My.MySettings.Default.DownloadMaxClients = before
                main.DownloadSavePath = savePath
            End Try
        End Using
    End Sub

    ' FTP transfers through the same list (anonymous, as winLogin proposes); a file the server
    ' lacks ends as "Error" with the exception in the row's log.
    <Fact>
    Public Sub FtpDownloads_RunToDone_AndAMissingFileEndsAsError()
        Dim port As Integer
        Using server As Process = StartFtp(port)
            Try
                File.WriteAllBytes(Path.Combine(dir, "ftp", "c.bin"), data)
                File.WriteAllBytes(Path.Combine(dir, "ftp", "d.bin"), data.Reverse().ToArray())
                Using manager As Hydra.Download = ShownManager()
                    Hydra.Module1.GLO_MAX_CLIENT = 3
                    For Each name As String In {"c.bin", "d.bin", "missing.bin"}
                        manager.refreshList({"ftp://127.0.0.1:" & port & "/" & name, Path.Combine(dir, name), "anonymous", "", "FTP"})
                    Next
                    WaitForRows(manager.dgvDownloads)
                    Assert.Equal({"Done", "Done", "Error"}, manager.dgvDownloads.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(5).Value)))
                    Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "c.bin")))
                    Assert.Equal(data.Reverse().ToArray(), File.ReadAllBytes(Path.Combine(dir, "d.bin")))
                    Assert.Contains("Exception on Download", CStr(manager.dgvDownloads.Rows(2).Cells(9).Value))
                End Using
            Finally
                server.Kill()
            End Try
        End Using
    End Sub

    ' Two HTTP transfers through the manager's list; the second resumes a partFile file with a Range request.
    <Fact>
    Public Sub HttpDownloads_AddedToTheList_RunToDone_AndResume()
        Dim partFile As String = Path.Combine(dir, "b.bin")
        File.WriteAllBytes(partFile, data.Take(100000).ToArray())
        Using manager As Hydra.Download = ShownManager()
            Hydra.Module1.GLO_MAX_CLIENT = 2
            manager.refreshList({httpBase & "a.bin", Path.Combine(dir, "a.bin"), "", "", "HTTP"})
            manager.refreshList({httpBase & "b.bin", partFile, "", "", "HTTP"})
            Assert.Equal(2, manager.dgvDownloads.Rows.Count)
            Assert.Equal("a.bin", manager.dgvDownloads.Rows(0).Cells(0).Value)
            WaitForRows(manager.dgvDownloads)
            Assert.Equal({"Done", "Done"}, manager.dgvDownloads.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(5).Value)))
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "a.bin")))
            Assert.Equal(data, File.ReadAllBytes(partFile))
            Assert.Contains("Resume at", CStr(manager.dgvDownloads.Rows(1).Cells(9).Value))
            Assert.Equal("100 %", manager.dgvDownloads.Rows(1).Cells(3).Value)
        End Using
    End Sub
    ' Right-clicks the row as the user would: ListView1_MouseUp sets the row's menu (then closed again).
    Private Shared Sub RightClick(ByVal window As Hydra.RapidVideo, ByVal row As ListViewItem)
        row.Focused = True
        row.Selected = True
        ProfileFolder.Handle(window, "ListView1_MouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        window.Context1.Close()
    End Sub

    ' Two plain links added through AddLink to the Hydra Download window show "Ready.." (and no
    ' Rename, which is for RapidShare rows), are started with Start all, end in My Downloads and move
    ' from the Downloads list and table to the Downloaded ones.
    <Fact>
    Public Sub HydraDownload_AddLinkStartAll_FilesMoveToDownloaded()
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Hydra.Globales.sTemp = Path.Combine(dir, "Temp") & "\"
        Hydra.Globales.sMyDown = Path.Combine(dir, "My Downloads")
        Clipboard.Clear() ' a URL on the clipboard would open AddLink as the window loads
        Dim window As Hydra.RapidVideo = Hydra.My.MyProject.Forms.RapidVideo
        Try
            window.Show()
            For Each name As String In {"e.bin", "f.bin"}
                Dim add As New Hydra.AddLink
                add.Show()
                add.txt_link.Text = httpBase & name
                Assert.Equal(Path.Combine(dir, "My Downloads") & "\" & name, add.txt_dest.Text)
                add.ButtonX1.PerformClick()
            Next
            Assert.Equal({"Ready..", "Ready.."}, window.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(5).Text))
            RightClick(window, window.ListView1.Items(0))
            Assert.False(window.context1_filename.Enabled)
            window.StartPauseAll(False)
            Dim until As Date = Now.AddSeconds(20)
            Do While Now < until AndAlso window.ListView1.Items.Cast(Of Hydra.FileDownloadItem)().Any(Function(i) i.Status <> Hydra.FileDownloadItem.eStatus.Completed)
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "My Downloads", "e.bin")))
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "My Downloads", "f.bin")))
            Assert.Empty(window.ListView1.Items)
            Assert.Equal({"e.bin", "f.bin"}, window.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t))
            ' Its Exit takes its tray icon away (left to the finalizer, the program hangs or dies at exit).
            Dim iconGone As Boolean = False
            AddHandler window.NotifyIcon1.Disposed, Sub() iconGone = True
            TabsTests.ClickItem(window.btnExit1)
            Assert.True(iconGone)
        Finally
            window.Dispose()
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        End Try
    End Sub
    ' File > Exit Hydra with the Hydra Download window open takes that window's tray icon away too (left
    ' to the finalizer after the message loop has ended, the program hangs or dies at exit).
    <Fact>
    Public Sub MainWindowClosing_TakesTheDownloadWindowsTrayIcon()
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Hydra.Globales.sTemp = Path.Combine(dir, "Temp") & "\"
        Hydra.Globales.sMyDown = Path.Combine(dir, "My Downloads")
        Dim main As Hydra.HydraMain = TabsTests.Main
        Clipboard.Clear()
        Dim window As Hydra.RapidVideo = Hydra.My.MyProject.Forms.RapidVideo
        Try
            window.Show()
            Dim iconGone As Boolean = False
            AddHandler window.NotifyIcon1.Disposed, Sub() iconGone = True
            ProfileFolder.Handle(main, "HydraMain_FormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
            Assert.True(iconGone)
        Finally
            main.ClosingHydra = False
            window.Dispose()
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        End Try
    End Sub

    ' Mono aborts a running download's background thread at exit and waits for it: the download ends
    ' as not done instead of stopping in a message box that keeps the program alive.
    <Fact>
    Public Sub HttpDownload_ThreadAbortedAtExit_EndsWithoutAMessage()
        Dim d As New Hydra.FileDownload(httpBase & "slow.bin")
        d.DestinationFile = Path.Combine(dir, "abort.bin")
        Dim done As Boolean? = Nothing
        AddHandler d.DownloadCompleted, Sub(ok) done = ok
        d.Start()
        Threading.Thread.Sleep(500)
        Dim worker As Threading.Thread = GetType(Hydra.FileDownload).GetField("thrDownload", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)
        worker.Abort()
        Assert.True(worker.Join(5000))
        Assert.False(done)
    End Sub

    ' A part file whose server ignores Range is fetched again whole, not reported done as it is.
    <Fact>
    Public Sub HydraDownload_PartFileNotResumed_IsFetchedWhole()
        Dim partFile As String = Path.Combine(dir, "norange.bin")
        File.WriteAllBytes(partFile, data.Take(1000).ToArray())
        Dim d As New Hydra.FileDownload(httpBase & "norange.bin", partFile)
        Dim done As Boolean? = Nothing
        AddHandler d.DownloadCompleted, Sub(ok) done = ok
        d.Start()
        Dim until As Date = Now.AddSeconds(20)
        Do While done Is Nothing AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(done)
        Assert.Equal(data, File.ReadAllBytes(partFile))
    End Sub

    ' A video is written straight to its file name: deleting the unfinished row removes that part file,
    ' with no error box.
    <Fact>
    Public Sub VideoRow_DeletedUnfinished_RemovesItsPartFile()
        Hydra.Globales.sTemp = Path.Combine(dir, "Temp") & "\"
        Dim partFile As String = Path.Combine(dir, "clip.flv")
        File.WriteAllBytes(partFile, data.Take(1000).ToArray())
        Using list As New ListView
            Dim row As New Hydra.FileDownloadItem(httpBase & "clip.bin") With {.IsVideo = True, .FileName = partFile}
            list.Items.Add(row)
            row.Bound()
            row.Status = Hydra.FileDownloadItem.eStatus.Paused
            Assert.Equal(0, ProfileFolder.Answer("OK", Sub() row.Delete()))
        End Using
        Assert.False(File.Exists(partFile))
    End Sub

    ' RapidShare: a pasted link, renamed from its menu (an empty name is refused), fetched through
    ' a proxy on 127.0.0.1 (the item's proxy, as the Downloads table stores it) that serves the old wait
    ' page: size, counter, captcha (typed into ImageCode) and the form's address, whose POST brings the
    ' file; the finished row moves to the Downloaded list.
    <Fact>
    Public Sub RapidShareLink_WaitPageParsed_CaptchaSent_FileSaved()
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Hydra.Globales.sTemp = Path.Combine(dir, "Temp") & "\"
        Hydra.Globales.sMyDown = Path.Combine(dir, "My Downloads")
        Dim port As Integer = FreePort()
        Dim posted As New List(Of String)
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
                    Using resp As HttpListenerResponse = ctx.Response, reader As New StreamReader(ctx.Request.InputStream)
                        SyncLock posted
                            posted.Add(ctx.Request.Url.Host & ctx.Request.Url.AbsolutePath & " " & reader.ReadToEnd())
                        End SyncLock
                        Dim body As Byte() = data
                        If ctx.Request.Url.AbsolutePath = "/" Then
                            body = Text.Encoding.ASCII.GetBytes("<p>file.zip (2 KB)</p>" & vbLf &
                                "<script>var c = 2; fc()</script>" & vbLf &
                                "<script>document.write(unescape('%3Cform name=%22dl%22 action=%22http://rapidshare.com/dl/file.zip%22 method=%22post%22%3EPlease enter <img src=%22127.0.0.1:1/c.png%22>%3C/form%3E'))</script>")
                        End If
                        ctx.Response.OutputStream.Write(body, 0, body.Length)
                    End Using
                End Sub
        proxy.BeginGetContext(serve, Nothing)
        Clipboard.Clear()
        Dim window As Hydra.RapidVideo = Hydra.My.MyProject.Forms.RapidVideo
        Try
            window.Show()
            Clipboard.SetText("http://rapidshare.com/files/123/file.zip.html")
            window.Paste()
            Dim item As Hydra.RapidShareItem = window.ListView1.Items.OfType(Of Hydra.RapidShareItem)().Single()
            RightClick(window, item)
            Dim refused As String = Nothing
            TabsTests.WithDialogs(Sub(f)
                                      Dim rename As Hydra.ChangeFilename = f
                                      rename.ButtonX1.PerformClick()
                                      refused = rename.ErrorP.GetError(rename.txt_new) & " " & rename.Visible
                                      rename.txt_new.Text = "renamed.zip"
                                      rename.ButtonX1.PerformClick()
                                  End Sub, Sub() window.context1_filename.PerformClick())
            Assert.Equal("Please enter the new file name. True", refused)
            Assert.Equal("renamed.zip", item.Text)
            Dim downloader As Hydra.RsDownloader = item.Downloader ' the finished row lets it go
            downloader.Proxy = "127.0.0.1"
            downloader.ProxyPort = port
            downloader.UseProxy = True
            item.Start()
            Dim until As Date = Now.AddSeconds(15)
            Do While Now < until AndAlso item.Status <> Hydra.RsDownloader._Status.Completed
                For Each captcha In Application.OpenForms.OfType(Of Hydra.ImageCode)().Where(Function(f) f.txt_code.Text = "").ToList()
                    captcha.txt_code.Text = "abcd"
                    captcha.Button1.PerformClick()
                Next
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.Equal("2048", downloader.Size)
            Assert.Contains(posted, Function(p) p.StartsWith("rapidshare.com/ uri=/files/123/file.zip.html&dl.start=Free"))
            Assert.Contains(posted, Function(p) p.StartsWith("rapidshare.com/dl/file.zip mirror=on&captcha=abcd"))
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "My Downloads", "file.zip")))
            Assert.Empty(window.ListView1.Items)
            Assert.Equal("file.zip", window.ListView2.Items.Cast(Of ListViewItem)().Single().Text)
        Finally
            window.Dispose()
            proxy.Close()
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        End Try
    End Sub
    ' Video links: the watch page (served here; its address names the site, as IsVideo asks)
    ' gives the FLV address, the title and a valid file name.
    <Fact>
    Public Sub VideoLink_WatchPageGivesAddressTitleAndFileName()
        page = "<html><head><title>YouTube - My Clip: Part 1</title></head><body>" & vbLf &
            "<script>var u = '/watch_fullscreen?video_id=abc123&t=XYZ&title=My Clip';</script>" & vbLf &
            "<span id=""vidDescRemain"">first<br/>second</span></body></html>"
        Dim link As String = httpBase & "youtube.com/watch.html"
        Assert.True(Hydra.GetVideoLink.IsVideo(link))
        Dim info As Hydra.GetVideoLink.VideoFileInfo = New Hydra.GetVideoLink().GetVideo(link)
        Assert.Equal("http://www.youtube.com/get_video?video_id=abc123&t=XYZ&title", info.Url)
        Assert.Equal("my clip: part 1", info.Title)
        Assert.Equal("my clip part 1.flv", info.SuggestedFilename)
        Assert.Equal("first" & vbCrLf & "second", info.Description)
    End Sub
End Class
