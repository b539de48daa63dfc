Imports System.Net
Imports System.Windows.Forms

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

    Private Shared Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ' Serves data under any name ending in .bin or .zip (honouring "Range: bytes=N-"), 404 for anything else.
    Private Sub Serve(ByVal ar As IAsyncResult)
        Dim ctx As HttpListenerContext
        Try
            ctx = http.EndGetContext(ar)
            http.BeginGetContext(AddressOf Serve, Nothing)
        Catch
            Exit Sub
        End Try
        Using ctx.Response
            If Not (ctx.Request.Url.AbsolutePath.EndsWith(".bin") OrElse ctx.Request.Url.AbsolutePath.EndsWith(".zip")) Then
                ctx.Response.StatusCode = 404
                Exit Sub
            End If
            Dim from As Integer = 0
            Dim range As String = ctx.Request.Headers("Range")
            If range IsNot Nothing Then
                from = CInt(range.Substring(6).TrimEnd("-"c))
                ctx.Response.StatusCode = 206
                ctx.Response.AddHeader("Content-Range", "bytes " & from & "-" & (data.Length - 1) & "/" & data.Length)
            End If
            ctx.Response.ContentType = "application/octet-stream"
            ctx.Response.ContentLength64 = data.Length - from
            If ctx.Request.HttpMethod <> "HEAD" Then ctx.Response.OutputStream.Write(data, from, data.Length - from)
        End Using
    End Sub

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

    ' J34 from browsing: the tab's navigation to a .zip (the handler the page engine calls) is cancelled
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

    ' J35: FTP transfers through the same list (anonymous, as winLogin proposes); a file the server
    ' lacks ends as "Error" with the exception in the row's log.
    <Fact>
    Public Sub FtpDownloads_RunToDone_AndAMissingFileEndsAsError()
        Dim port As Integer
        Using server As Process = StartFtp(port)
            Try
                File.WriteAllBytes(Path.Combine(dir, "ftp", "c.bin"), data)
                File.WriteAllBytes(Path.Combine(dir, "ftp", "d.bin"), data.Reverse().ToArray())
                Hydra.Module1.GLO_MAX_CLIENT = 3
                Using manager As New Hydra.Download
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

    ' J34: two HTTP transfers through the manager's list; the second resumes a partFile file with a Range request.
    <Fact>
    Public Sub HttpDownloads_AddedToTheList_RunToDone_AndResume()
        Hydra.Module1.GLO_MAX_CLIENT = 2
        Dim partFile As String = Path.Combine(dir, "b.bin")
        File.WriteAllBytes(partFile, data.Take(100000).ToArray())
        Using manager As New Hydra.Download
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
    ' J36: two plain links added through AddLink to the Hydra Download window, started with Start all,
    ' end in My Downloads and move from the Downloads table to the Downloaded one.
    <Fact>
    Public Sub HydraDownload_AddLinkStartAll_FilesMoveToDownloaded()
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Hydra.Globales.sTemp = Path.Combine(dir, "Temp") & "\"
        Hydra.Globales.sMyDown = Path.Combine(dir, "My Downloads")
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
            Assert.Equal(2, window.ListView1.Items.Count)
            window.StartPauseAll(False)
            Dim until As Date = Now.AddSeconds(20)
            Do While Now < until AndAlso window.ListView1.Items.Cast(Of Hydra.FileDownloadItem)().Any(Function(i) i.Status <> Hydra.FileDownloadItem.eStatus.Completed)
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "My Downloads", "e.bin")))
            Assert.Equal(data, File.ReadAllBytes(Path.Combine(dir, "My Downloads", "f.bin")))
            window.LoadDownloaded()
            Assert.Equal({"e.bin", "f.bin"}, window.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t))
        Finally
            window.Dispose()
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        End Try
    End Sub
End Class
