' Manages a download form: ListView1 holds pending downloads and ListView2 holds finished ones
' read from the Downloaded table. ListView1 rows are either RapidShareItem (Tag "RS") or
' FileDownloadItem (any other Tag), and every handler branches on that Tag before casting. On load
' the form creates sTemp and sMyDown, fills ListView1 from the Downloads table and fills
' ListView2. Every row added to ListView1 is added, then Bound(), then wired to
' Item_DownloadCompleted, which moves finished rows over and reloads ListView2. The context menu
' acts on ListView1.FocusedItem, with entries enabled by the right-click handler according to the
' row's Status, and closing only hides the form unless btnExit1 set AllowClose.
Imports System.Data.OleDb
Imports System.IO
Public Class RapidVideo

    ''' <summary>
    ''' With bPause True, stops every row that is not completed: RS rows through StopX, others
    ''' through StopDownload(True). With bPause False, starts only rows that are not completed,
    ''' downloading or paused, and for RS rows also not Waiting. For example, a Ready RS row starts,
    ''' but a Paused row of either kind stays paused.
    ''' </summary>
    Public Sub StartPauseAll(ByVal bPause As Boolean)
        ' On Error Resume Next lets the loop carry on after a row whose cast, StopX or Start
        ' throws.
        On Error Resume Next
        For Each Item As ListViewItem In ListView1.Items
            ' The implicit narrowing from ListViewItem to RapidShareItem or FileDownloadItem
            ' relies on Option Strict Off, and a failed cast raises at run time.
            If Item.Tag = "RS" Then
                Dim rt As RapidShareItem = Item
                If rt.Status <> RsDownloader._Status.Download_Completed Then
                    If bPause Then
                        rt.StopX()
                    Else
                        If rt.Status <> RsDownloader._Status.Downloading Then
                            If rt.Status <> RsDownloader._Status.Paused Then
                                If rt.Status <> RsDownloader._Status.Waiting Then
                                    rt.Start()
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                Dim rt As FileDownloadItem = Item
                If rt.Status <> FileDownloadItem.eStatus.Completed Then
                    If bPause Then
                        rt.StopDownload(True)
                    Else
                        If rt.Status <> FileDownloadItem.eStatus.Downloading Then
                            If rt.Status <> FileDownloadItem.eStatus.Paused Then
                                rt.Start()
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the focused row's file with the shell's default handler. Tag "FD" reads
    ''' FileDownloadItem.FileName and any other Tag reads RapidShareItem.Filename. The empty Catch
    ''' swallows failures, such as a file that does not exist yet.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            If ListView1.FocusedItem IsNot Nothing Then
                If ListView1.FocusedItem.Selected = True Then
                    If ListView1.FocusedItem.Tag = "FD" Then
                        Process.Start(CType(ListView1.FocusedItem, FileDownloadItem).FileName)
                    Else
                        Process.Start(CType(ListView1.FocusedItem, RapidShareItem).Filename)
                    End If
                End If
            End If
        Catch : End Try
    End Sub


    ''' <summary>
    ''' On right-click over a focused, selected row, sets which Context1 entries are enabled for
    ''' that row's Status, then shows the menu at the pointer. Bold on Resume marks it as the
    ''' available action in Ready and Paused.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Not ListView1.FocusedItem Is Nothing Then
                If Not ListView1.FocusedItem.Selected = True Then
                    Exit Sub
                End If
                ' Rename only for RapidShareItem rows: context1_filename_Click and ChangeFilename take one.
                context1_filename.Enabled = (ListView1.FocusedItem.Tag = "RS")
                If ListView1.FocusedItem.Tag = "RS" Then
                    Dim rt As RapidShareItem = ListView1.FocusedItem
                    If rt.Status = RsDownloader._Status.Downloading Then
                        context1_del.Enabled = False
                        context1_proxy.Enabled = False
                        context1_resume.Enabled = False
                        context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Regular)
                        context1_pause.Enabled = True
                    ElseIf rt.Status = RsDownloader._Status.Download_Completed Then
                        context1_del.Enabled = True
                        context1_proxy.Enabled = False
                        context1_resume.Enabled = False
                        context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Regular)
                        context1_pause.Enabled = False
                    ElseIf rt.Status = RsDownloader._Status.Fetching Then
                        context1_del.Enabled = True
                        context1_proxy.Enabled = True
                        context1_resume.Enabled = False
                        context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Regular)
                        context1_pause.Enabled = True
                    ElseIf rt.Status = RsDownloader._Status.Ready Then
                        context1_resume.Enabled = True
                        context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Bold)
                        context1_del.Enabled = True
                        context1_proxy.Enabled = True
                        context1_pause.Enabled = True
                    ElseIf rt.Status = RsDownloader._Status.Paused Then
                        context1_resume.Enabled = True
                        context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Bold)
                        context1_del.Enabled = True
                        context1_proxy.Enabled = True
                        context1_pause.Enabled = False
                    ElseIf rt.Status = RsDownloader._Status.Waiting Then
                        context1_del.Enabled = False
                        context1_resume.Enabled = False
                        context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Regular)
                        context1_proxy.Enabled = False
                        context1_pause.Enabled = True
                    Else
                        context1_resume.Enabled = False
                        context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Bold)
                        context1_del.Enabled = True
                        context1_proxy.Enabled = True
                        context1_pause.Enabled = False
                    End If
                    Context1.Show(ListView1, e.Location)
                Else
                    ' FileDownloadItem rows never enable Proxy, because context1_proxy_Click casts
                    ' the focused row to RapidShareItem.
                    Dim rt As FileDownloadItem = ListView1.FocusedItem
                    ' A FileDownloadItem status outside these four cases changes nothing, so the
                    ' menu keeps the enabled states left by the previous right-click.
                    Select Case rt.Status
                        Case FileDownloadItem.eStatus.Completed
                            context1_resume.Enabled = False
                            context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Regular)
                            context1_pause.Enabled = False
                            context1_del.Enabled = True
                            context1_proxy.Enabled = False
                        Case FileDownloadItem.eStatus.Paused
                            context1_resume.Enabled = True
                            context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Bold)
                            context1_pause.Enabled = False
                            context1_del.Enabled = True
                            context1_proxy.Enabled = False
                        Case FileDownloadItem.eStatus.Ready
                            context1_resume.Enabled = True
                            context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Bold)
                            context1_pause.Enabled = False
                            context1_del.Enabled = True
                            context1_proxy.Enabled = False
                        Case FileDownloadItem.eStatus.Downloading
                            context1_resume.Enabled = False
                            context1_resume.Font = New System.Drawing.Font(context1_resume.Font, System.Drawing.FontStyle.Regular)
                            context1_pause.Enabled = True
                            context1_del.Enabled = False
                            context1_proxy.Enabled = False
                    End Select
                    Context1.Show(ListView1, e.Location)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' SubItems(2) is the full file path, because LoadDownloaded adds the name, size, full
    ''' Filename, URL and date in that order. Unlike mnuPlayDownloaded_Click, this handler has no
    ''' error handling, so a failing Process.Start propagates.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        If ListView2.FocusedItem IsNot Nothing Then
            If ListView2.FocusedItem.Selected = True Then
                Process.Start(ListView2.FocusedItem.SubItems(2).Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' RS rows simply Start again. For a video FileDownloadItem, the destination file is deleted
    ''' first, so the download restarts from zero. This matches the pause prompt saying video files
    ''' can't be resumed. A failing Kill, for example on a missing file, is ignored.
    ''' </summary>
    Private Sub context1_resume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles context1_resume.Click
        If ListView1.FocusedItem.Tag = "RS" Then
            Dim rt As RapidShareItem = ListView1.FocusedItem
            rt.Start()
        Else
            Dim rt As FileDownloadItem = ListView1.FocusedItem
            If rt.IsVideo Then
                Try
                    Kill(rt.Downloader.DestinationFile)
                Catch ex As Exception
                End Try
            End If
            rt.Start()

        End If
    End Sub

    ''' <summary>
    ''' A row that is Downloading needs a Yes to the prompt and is stopped before anything is
    ''' removed. Answering No leaves the row and its record untouched. In every case the row's
    ''' Delete runs only when Globales.DeleteLink returns True for its file name.
    ''' </summary>
    Private Sub context1_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles context1_del.Click
        On Error Resume Next
        If ListView1.FocusedItem.Tag = "RS" Then
            Dim rt As RapidShareItem = ListView1.FocusedItem
            If rt.Status = RsDownloader._Status.Downloading Then
                If MsgBox("You are Downloading this file, confirm Delete?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    rt.StopX()
                    If Globales.DeleteLink(rt.Filename) Then
                        rt.Delete()
                    End If
                End If
            Else
                If Globales.DeleteLink(rt.Filename) Then
                    rt.Delete()
                End If
            End If
        Else
            Dim rt As FileDownloadItem = ListView1.FocusedItem
            If rt.Status = FileDownloadItem.eStatus.Downloading Then
                If MsgBox("You are Downloading this file, confirm Delete?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    rt.StopDownload(True)
                    If Globales.DeleteLink(rt.FileName) Then
                        rt.Delete()
                    End If
                End If
            Else
                If Globales.DeleteLink(rt.FileName) Then
                    rt.Delete()
                End If
            End If
        End If
    End Sub

    Private Sub context1_proxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles context1_proxy.Click
        ' The focused row is cast to RapidShareItem, and ChangeProxy opens only when that row is
        ' not Downloading.
        Dim rt As RapidShareItem = ListView1.FocusedItem
        If Not rt.Status = RsDownloader._Status.Downloading Then
            ChangeProxy.Mostrar(rt)
        End If
    End Sub

    Private Sub context1_filename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles context1_filename.Click
        Dim rt As RapidShareItem = ListView1.FocusedItem
        ' Passes the row's displayed Text as the current name together with the row itself.
        ChangeFilename.Mostrar(rt.Text, rt)
    End Sub

    ''' <summary>
    ''' RS rows are stopped, marked Paused, and that status is saved by file name through
    ''' Globales.SetStatus. Video FileDownloadItem rows first ask for confirmation, since Resume
    ''' restarts them from scratch, and answering No leaves them running.
    ''' </summary>
    Private Sub context1_pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles context1_pause.Click
        On Error Resume Next
        If ListView1.FocusedItem.Tag = "RS" Then
            Dim rt As RapidShareItem = ListView1.FocusedItem
            rt.StopX()
            rt.Status = RsDownloader._Status.Paused
            Globales.SetStatus(rt.Status, rt.Filename)
        Else
            Dim rt As FileDownloadItem = ListView1.FocusedItem
            If rt.IsVideo Then
                If MsgBox("Video files cant be resumed, confirm pause?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            rt.Status = FileDownloadItem.eStatus.Paused
            rt.StopDownload(True)
            Globales.SetStatus(rt.Status, rt.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the folders must exist before LoadDownloads reads partial files in sTemp.
    ''' Because of On Error Resume Next, DownloaderRunning is still set True if loading fails.
    ''' </summary>
    Private Sub RapidVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' This is a shared Control property, so the cross-thread access check is turned off for
        ' every control in the process, not only this form.
        CheckForIllegalCrossThreadCalls = False
        CreateFolders()
        LoadDownloads()
        LoadDownloaded()
        ' And, unlike AndAlso, evaluates IsURL even when the clipboard text is empty. AddLink
        ' opens only when the text is non-empty and IsURL accepts it.
        If Not Clipboard.GetText() = "" And IsURL(Clipboard.GetText) Then
            AddLink.ShowDialog()
        End If
        HydraMain.DownloaderRunning = True
    End Sub

    ''' <summary>
    ''' Only after btnExit1 sets AllowClose does closing stop running downloads, clear
    ''' DownloaderRunning and dispose the tray icon. FileDownloadItem rows are stopped with
    ''' StopDownload(False) here, whereas pausing passes True.
    ''' </summary>
    Private Sub RapidVideo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        If AllowClose Then
            For Each it As ListViewItem In ListView1.Items
                If it.Tag = "RS" Then
                    Dim k As RapidShareItem = it
                    If k.Status = RsDownloader._Status.Downloading Then
                        k.StopX()
                    End If
                Else
                    Dim d As FileDownloadItem = it
                    If d.Status = FileDownloadItem.eStatus.Downloading Then
                        d.StopDownload(False)
                    End If
                End If
            Next
            HydraMain.DownloaderRunning = False
            ' Mono's NotifyIcon does not join components, so it is not disposed with the form.
            NotifyIcon1.Dispose()
        Else
            ' Any other close, such as the window's close box, is cancelled. The form is hidden
            ' and a tray balloon is shown with a 100 ms timeout. The tray double-click or
            ' Context_Task_show brings the form back.
            Me.Hide()
            NotifyIcon1.ShowBalloonTip(100)
            e.Cancel = True
        End If
    End Sub

    Public Sub CreateFolders()
        ' Each folder is created only when it is missing, so repeat calls are harmless.
        If Not My.Computer.FileSystem.DirectoryExists(sTemp) Then My.Computer.FileSystem.CreateDirectory(sTemp)
        If Not My.Computer.FileSystem.DirectoryExists(sMyDown) Then My.Computer.FileSystem.CreateDirectory(sMyDown)
    End Sub

    ''' <summary>
    ''' Builds one ListView1 row per Downloads record. Type "RS" gives a RapidShareItem and any
    ''' other Type gives a FileDownloadItem. A saved Downloading status becomes Ready, because no
    ''' transfer is running right after load, and RS rows saved as Error also become Ready.
    ''' </summary>
    Public Sub LoadDownloads()
        On Error Resume Next
        Using dbcon As New OleDbConnection(sConn), cmd As New OleDbCommand
            dbcon.Open()
            ' If Open throws, Resume Next reaches this check, which exits instead of querying a
            ' closed connection.
            If dbcon.State <> System.Data.ConnectionState.Open Then Exit Sub
            cmd.Connection = dbcon
            cmd.CommandText = "Select * From Downloads"
            Dim reader As OleDbDataReader = cmd.ExecuteReader
            While reader.Read
                If reader.Item("Type").ToString = "RS" Then
                    Dim rs As New RapidShareItem
                    rs.Url = reader.Item("Url")
                    rs.Filename = reader.Item("Filename")
                    rs.Size = reader.Item("Size")
                    rs.Downloader.Proxy = reader.Item("Proxy")
                    rs.Downloader.ProxyPort = CInt(reader.Item("ProxyPort"))
                    rs.Downloader.UseProxy = CBool(reader.Item("UseProxy"))
                    rs.Status = CType(CInt(reader.Item("Status")), RsDownloader._Status)
                    rs.dDate = CDate(reader.Item("DateX"))
                    ' RS rows always start with Progress and Received at 0, whatever was fetched
                    ' before.
                    rs.Progress = 0
                    rs.Received = 0
                    Select Case rs.Status
                        Case RsDownloader._Status.Paused : rs.StatusText = "Paused"
                        Case RsDownloader._Status.Downloading : rs.Status = RsDownloader._Status.Ready
                        Case RsDownloader._Status.Error : rs.Status = RsDownloader._Status.Ready
                    End Select

                    ListView1.Items.Add(rs)
                    rs.Bound()
                    AddHandler rs.DownloadCompleted, AddressOf Item_DownloadCompleted
                Else
                    Dim fd As New FileDownloadItem(reader.Item("Url").ToString)
                    fd.FileName = reader.Item("Filename").ToString
                    fd.Size = reader.Item("Size")
                    fd.IsVideo = reader.Item("IsVideo")
                    fd.Status = reader.Item("Status")
                    fd.dDate = CDate(reader.Item("DateX"))
                    fd.Description = reader.Item("Description").ToString
                    fd.TagString = reader.Item("Tag").ToString
                    ' Progress of a non-video download comes from its partial file, sTemp plus the
                    ' file name plus ".temp". For example, a 500,000-byte temp file with Size
                    ' 2,000,000 gives Progress 500000*100/2000000 = 25 and Received 500,000. If
                    ' the temp file is missing, the Dim line errors and tmpsize stays 0, so both
                    ' values become 0.
                    If Not fd.IsVideo Then
                        Dim tmpsize As Long = My.Computer.FileSystem.GetFileInfo(sTemp & Path.GetFileName(fd.FileName) & ".temp").Length
                        fd.Progress = (tmpsize * 100) / fd.Size
                        fd.Received = tmpsize
                    End If
                    Select Case fd.Status
                        Case FileDownloadItem.eStatus.Downloading
                            fd.Status = FileDownloadItem.eStatus.Ready
                    End Select
                    ' Same order as in Paste: add the row, call Bound, then attach the completion
                    ' handler.
                    ListView1.Items.Add(fd)
                    fd.Bound()
                    AddHandler fd.DownloadCompleted, AddressOf Item_DownloadCompleted
                End If
            End While
        End Using
    End Sub

    ''' <summary>
    ''' Clears ListView2 and refills it from Downloaded with five columns: file name, size formatted
    ''' by SetBytes, full path, URL and date. The Clear runs only after the reader opens, so a
    ''' failed open keeps the old rows and shows the exception text in a message box.
    ''' </summary>
    Public Sub LoadDownloaded()
        Using dbcon As New OleDbConnection(sConn), cmd As New OleDbCommand
            Try
                dbcon.Open()
                cmd.Connection = dbcon
                cmd.CommandText = "Select * From Downloaded"
                Dim reader As OleDbDataReader = cmd.ExecuteReader
                ListView2.Items.Clear()
                While reader.Read
                    Dim it As New ListViewItem
                    it.Text = Path.GetFileName(CStr(reader.Item("Filename")))
                    it.SubItems.Add(SetBytes(reader.Item("Size")))
                    it.SubItems.Add(reader.Item("Filename"))
                    it.SubItems.Add(reader.Item("URL"))
                    it.SubItems.Add(reader.Item("DateX"))
                    ListView2.Items.Add(it)
                End While
            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                dbcon.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A finished row leaves ListView1 and shows in ListView2. A FileDownloadItem has recorded
    ''' itself in Downloaded already; a RapidShareItem does so when its Status is set to Completed,
    ''' which also deletes the row.
    ''' </summary>
    Public Sub Item_DownloadCompleted(ByVal sender As ListViewItem)
        If sender.Tag = "RS" Then
            CType(sender, RapidShareItem).Status = RsDownloader._Status.Completed
        Else
            CType(sender, FileDownloadItem).Delete()
        End If
        ' ListView2 is rebuilt from the table rather than one row being appended, so it reflects
        ' whatever is recorded in Downloaded.
        LoadDownloaded()
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Me.Show()
    End Sub

    Private Sub NotifyIcon1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Show is enabled only while the form is hidden.
            Context_Task_show.Enabled = Not Me.Visible
        End If
    End Sub

    Private Sub Context_Task_show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Context_Task_show.Click
        Me.Show()
    End Sub

    ''' <summary>
    ''' Adds one download per clipboard line that IsURL accepts. The split is on CR and LF
    ''' separately, so each CRLF pair leaves an empty entry between lines. Spaces are stripped from
    ''' each line before use. A row is added only when Globales.AddNewDownload reports that it
    ''' created the record. The clipboard is cleared in Finally even when an exception stops the
    ''' loop partway.
    ''' </summary>
    Sub Paste()
        Dim ListLines() As String = My.Computer.Clipboard.GetText().Split((ChrW(13) & ChrW(10)).ToCharArray())
        Try
            For Each ct As String In ListLines
                If IsURL(ct) Then
                    ct = ct.Replace(" ", "")
                    If RsDownloader.IsRapidshareLink(ct) Then
                        ' The record is stored as Ready, while the new row itself is shown as
                        ' Paused.
                        Dim created As Boolean = Globales.AddNewDownload(ct, sMyDown & "\" & RsDownloader.GetFilename(ct), 0, RsDownloader._Status.Ready, Now, "", 0, "", "", "RS", True, False)
                        If created Then
                            Dim rt As New RapidShareItem
                            rt.Url = ct
                            rt.Filename = sMyDown & "\" & RsDownloader.GetFilename(ct)
                            rt.Status = RsDownloader._Status.Paused
                            ListView1.Items.Add(rt)
                            rt.Bound()
                            AddHandler rt.DownloadCompleted, AddressOf Item_DownloadCompleted
                        End If
                    Else
                        Dim fd As FileDownloadItem
                        Dim created As Boolean = False
                        ' A video link is first resolved by GetVideoLink into a direct Url and a
                        ' suggested file name, and those values, not the pasted link, are stored.
                        If GetVideoLink.IsVideo(ct) Then
                            Dim vg As New GetVideoLink
                            Dim vi As New GetVideoLink.VideoFileInfo
                            vi = vg.GetVideo(ct)
                            fd = New FileDownloadItem(vi.Url)
                            fd.FileName = sMyDown & "\" & vi.SuggestedFilename
                            fd.IsVideo = True
                            ' FileDownload.GetFileSize queries the size before the record is
                            ' written. The status stored is whatever the constructor set, because
                            ' Ready is assigned only afterwards.
                            created = Globales.AddNewDownload(vi.Url, fd.FileName, FileDownload.GetFileSize(vi.Url), fd.Status, Now, "", 0, "", "", "FD", False, True)
                        Else
                            fd = New FileDownloadItem(ct)
                            fd.FileName = sMyDown & "\" & FileDownload.GetFilename(ct)
                            created = Globales.AddNewDownload(ct, fd.FileName, FileDownload.GetFileSize(ct), fd.Status, Now, "", 0, "", "", "FD", False, False)
                        End If

                        fd.Status = FileDownloadItem.eStatus.Ready
                        If created Then
                            ListView1.Items.Add(fd)
                            fd.Bound()
                            AddHandler fd.DownloadCompleted, AddressOf Item_DownloadCompleted
                        End If
                    End If

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            My.Computer.Clipboard.Clear()
        End Try
    End Sub

    Private Sub context1_properties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles context1_properties.Click
        On Error Resume Next
        Dim IsRS As Boolean = False
        ' Properties receives a flag telling it whether the focused row is a RapidShareItem.
        If ListView1.FocusedItem.Tag = "RS" Then IsRS = True
        Properties.Mostrar(IsRS, ListView1.FocusedItem, Me)
    End Sub

    Private Sub btnAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd1.Click
        AddLink.ShowDialog()
    End Sub

    Private Sub btnPaste1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste1.Click
        Paste()
    End Sub

    Private Sub btnStartAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartAll1.Click
        StartPauseAll(False)
    End Sub

    Private Sub btnPauseAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPauseAll1.Click
        StartPauseAll(True)
    End Sub

    Private Sub btnExit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit1.Click
        ' Setting AllowClose first makes FormClosing stop downloads and really close instead of
        ' hiding.
        AllowClose = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' False means FormClosing hides the form to the tray; only btnExit1 sets it True.
    ''' </summary>
    Private AllowClose As Boolean = False

    ''' <summary>
    ''' Asks whether to delete the file on disk too. Yes deletes it if it exists, and both answers
    ''' then delete the Downloaded record whose Filename equals the full path in SubItems(2), and
    ''' remove the list item.
    ''' </summary>
    Private Sub mnuDeleteDownloaded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteDownloaded.Click
        On Error Resume Next
        If ListView2.FocusedItem IsNot Nothing Then
            If DevComponents.DotNetBar.MessageBoxEx.Show(msgDeleteFileAsWell.Text, "Hydra Download", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If My.Computer.FileSystem.FileExists(ListView2.FocusedItem.SubItems(2).Text) Then My.Computer.FileSystem.DeleteFile((ListView2.FocusedItem.SubItems(2).Text))
                Dim tmppath As String = ListView2.FocusedItem.SubItems(2).Text
                Dim cnn As New OleDbConnection
                Dim cmd As New OleDbCommand
                cnn.ConnectionString = My.Settings.HydraDBConnectionString
                cnn.Open()
                cmd.Connection = cnn
                cmd.CommandText = "DELETE * FROM Downloaded WHERE Filename = ?;"
                ' OleDb binds parameters by position to the "?" marker, so the "@Filename" name is
                ' ignored.
                cmd.Parameters.AddWithValue("@Filename", tmppath)
                cmd.ExecuteNonQuery()
                cnn.Close()
                cmd.Dispose()
                ListView2.FocusedItem.Remove()
            Else
                Dim tmppath As String = ListView2.FocusedItem.SubItems(2).Text
                Dim cnn As New OleDbConnection
                Dim cmd As New OleDbCommand
                cnn.ConnectionString = My.Settings.HydraDBConnectionString
                cnn.Open()
                cmd.Connection = cnn
                cmd.CommandText = "DELETE * FROM Downloaded WHERE Filename = ?;"
                cmd.Parameters.AddWithValue("@Filename", tmppath)
                cmd.ExecuteNonQuery()
                cnn.Close()
                cmd.Dispose()
                ListView2.FocusedItem.Remove()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the finished file like a double-click on ListView2, but any error is ignored.
    ''' </summary>
    Private Sub mnuPlayDownloaded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlayDownloaded.Click
        On Error Resume Next
        If ListView2.FocusedItem IsNot Nothing Then
            If ListView2.FocusedItem.Selected = True Then
                Process.Start(ListView2.FocusedItem.SubItems(2).Text)
            End If
        End If
    End Sub
End Class
