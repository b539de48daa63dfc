' The browser hands a file address to the download manager, which adds a row with refreshList and
' fetches it (HTTP_Download) into the target; the server here is on 127.0.0.1.
Public Class DownloadTests
    <Fact>
    Public Sub RefreshList_AddsARowAndDownloadsTheFile()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "hydra-dl-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim listener As New System.Net.HttpListener()
        Dim port As Integer = New Random().Next(20000, 40000)
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim server As New Threading.Thread(Sub()
                                               Dim ctx = listener.GetContext()
                                               Dim data = System.Text.Encoding.ASCII.GetBytes("file body")
                                               ctx.Response.ContentLength64 = data.Length
                                               ctx.Response.OutputStream.Write(data, 0, data.Length)
                                               ctx.Response.Close()
                                           End Sub)
        server.IsBackground = True
        server.Start()
        Dim target As String = Path.Combine(folder, "report.txt")
        Try
            Using manager As New Hydra.Download
                manager.refreshList({"http://127.0.0.1:" & port & "/report.txt", target, "", "", "HTTP"})
                Assert.Equal(1, manager.dgvDownloads.Rows.Count)
                Dim row = manager.dgvDownloads.Rows(0)
                Assert.Equal("report.txt", row.Cells(0).Value)
                Assert.Equal(target, row.Cells(7).Value)
                Dim waited = Stopwatch.StartNew()
                While CStr(row.Cells(5).Value) = "Downloading" AndAlso waited.Elapsed.TotalSeconds < 20
                    System.Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                Assert.Equal("Done", row.Cells(5).Value)
            End Using
            Assert.Equal("file body", File.ReadAllText(target))
        Finally
            listener.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
