''' <summary>
''' The HTTP/FTP download manager. Each grid row is one transfer; HTTP_Download and FTP_Download
''' read and write its cells by position: 0 name, 1 source size, 2 target size, 3 %, 4 speed,
''' 5 status ("Download", "Downloading", "Done", "Error"), 6 source, 7 target, 8 command ("Start" or
''' "Pause"), 9 log, 10 user, 11 password. Up to GLO_MAX_CLIENT transfers run at once; the others
''' wait in the list.
''' </summary>
Public Class Download
    ' The rows being transferred.
    Private ReadOnly running As New List(Of DataGridViewRow)

    ''' <summary>
    ''' Adds a transfer to the list and starts it when a client is free. k is {source, target, user,
    ''' password, "HTTP" or "FTP"}, as winAdd_HttpDownload returns it.
    ''' </summary>
    Public Sub refreshList(ByVal k As String())
        Dim i As Integer = dgvDownloads.Rows.Add(IO.Path.GetFileName(k(1)), "", "", "0 %", "0 kb", "Download", k(0), k(1), "Start", "", k(2), k(3))
        dgvDownloads.Rows(i).Tag = k(4)
        StartQueued()
    End Sub

    ''' <summary>
    ''' Starts waiting transfers (command "Start", status "Download") while fewer than
    ''' GLO_MAX_CLIENT run. Each starts from this window's message loop, after the caller returns.
    ''' </summary>
    Private Sub StartQueued()
        For Each row As DataGridViewRow In dgvDownloads.Rows
            If running.Count >= Math.Max(1, GLO_MAX_CLIENT) Then Exit For
            If CStr(row.Cells(8).Value) = "Start" AndAlso CStr(row.Cells(5).Value) = "Download" AndAlso Not running.Contains(row) Then
                row.Cells(5).Value = "Downloading"
                running.Add(row)
                BeginInvoke(New Action(Of DataGridViewRow)(AddressOf RunTransfer), row)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs one transfer on this window's thread, as HTTP_Download and FTP_Download are written: their
    ''' read loop calls Application.DoEvents, so the window, its timer and the other transfers go on
    ''' meanwhile (a grid or window changed from other threads breaks under Mono). An error the
    ''' transfer does not handle itself ends it as "Error", with the message in its log.
    ''' </summary>
    Private Sub RunTransfer(ByVal row As DataGridViewRow)
        Try
            If CStr(row.Tag) = "FTP" Then
                Dim ftp As New FTP_Download(row)
                ftp.Start_Download()
            Else
                Dim http As New HTTP_Download(row)
                http.Start_Download()
            End If
        Catch ex As Exception
            row.Cells(9).Value &= ex.Message & vbNewLine
            row.Cells(5).Value = "Error"
        End Try
        running.Remove(row)
        ' Stopped short (paused, or refused input): it waits for Start instead of being retried.
        If CStr(row.Cells(5).Value) = "Download" Then row.Cells(8).Value = "Pause"
    End Sub

    Private Sub Download_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        load_Preference()
        ' The browser puts the address of the file to fetch on the clipboard before opening this
        ' window.
        Dim url As String = ""
        Try
            url = Clipboard.GetText()
        Catch ex As Exception
        End Try
        If url <> "" AndAlso Globales.IsURL(url) Then AddDownload(url)
        tmrScheduler.Enabled = True
    End Sub

    ''' <summary>
    ''' Asks for source and target of a new transfer (source proposed) and adds it. While the
    ''' downloader runs, winAdd_HttpDownload hands the entry to every open Download window itself.
    ''' </summary>
    Private Sub AddDownload(ByVal source As String)
        Using w As New winAdd_HttpDownload(source)
            w.ShowDialog(Me)
            If w.ReturnValue IsNot Nothing AndAlso Not My.Forms.HydraMain.DownloaderRunning Then refreshList(w.ReturnValue)
        End Using
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        AddDownload("")
    End Sub

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStart.Click
        For Each row As DataGridViewRow In dgvDownloads.SelectedRows
            If CStr(row.Cells(5).Value) <> "Done" AndAlso Not running.Contains(row) Then
                row.Cells(8).Value = "Start"
                row.Cells(5).Value = "Download"
            End If
        Next
        StartQueued()
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStop.Click
        Using w As New winStopDownload(dgvDownloads)
            w.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
        For Each row As DataGridViewRow In dgvDownloads.SelectedRows.Cast(Of DataGridViewRow).ToList()
            If Not running.Contains(row) Then dgvDownloads.Rows.Remove(row)
        Next
    End Sub

    Private Sub btnDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDetails.Click, dgvDownloads.DoubleClick
        If dgvDownloads.CurrentRow Is Nothing Then Exit Sub
        Dim w As New winDetailDownload(dgvDownloads.CurrentRow)
        w.Show(Me)
    End Sub

    Private Sub btnPreferences_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreferences.Click
        Using w As New winPref
            w.ShowDialog(Me)
        End Using
    End Sub

    Private Sub tmrScheduler_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScheduler.Tick
        StartQueued()
    End Sub

    Private Sub Download_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The transfers read the command cell before every block and stop on "Pause".
        tmrScheduler.Enabled = False
        For Each row As DataGridViewRow In dgvDownloads.Rows
            row.Cells(8).Value = "Pause"
        Next
    End Sub
End Class
