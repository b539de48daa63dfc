' Handlers for the main browser form's ribbon, tray icon and RSS panel: they edit the
' radio-station and RSS tables through OleDb, open tabs, sidebars and helper windows, and write
' two toggles into the user's Settings.xml. Scheduled feed refresh runs in a chain: timRSS_Tick
' adds 60 to rssElapsedSeconds and copies it to curTime, then starts bkgDownloadRSS. Its DoWork
' picks the feeds that are due, puts each address in the shared curRSSAddress field and runs
' backgroundRSSDownload on a thread it waits for. Backup restore also runs on worker threads,
' which reach the form's controls only through Invoke. Profile files are found under
' StartupPath\profiles\CurUserName.
Imports System.IO
Imports System.Runtime.InteropServices
Imports mshtml
Imports Microsoft.Win32
Imports DevComponents.DotNetBar
Imports Chilkat
Imports System.Xml
Imports System.Data
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Threading
Imports SHDocVw
Imports System.Web
Imports Mht
Imports System.Net.Mail

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Deletes the station named in cbStation from the radio database once the user confirms, then
    ''' drops the selected entry from the combo box. Any exception, including a failed open or
    ''' delete, is swallowed, and the list is then left unchanged.
    ''' </summary>
    Private Sub btnRemoveStation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveStation.Click
        Try
            If MessageBoxEx.Show(msgDeleteStation.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim sCommand As OleDbCommand, ORConnection As OleDbConnection
                Dim curValue As String = cbStation.Text

                ORConnection = New OleDbConnection
                ORConnection.ConnectionString = My.Settings.RadioConnectionString
                ORConnection.Open()

                sCommand = New OleDbCommand

                ' OleDb binds "?" placeholders by position, so "@name" is only a label and the
                ' order of Add calls is what links values to placeholders.
                sCommand.CommandText = "DELETE * FROM station WHERE name = ?;"
                sCommand.Parameters.Add("@name", OleDbType.VarChar).Value = curValue
                sCommand.Connection = ORConnection
                sCommand.ExecuteNonQuery()

                ORConnection.Close()
                ORConnection.Dispose()

                ' The combo entry is removed only after ExecuteNonQuery returns, so a database
                ' error leaves it in the list.
                cbStation.Items.Remove(cbStation.SelectedItem)
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Opens a new, modeless HydraOptions instance on every click. buttonOptions_Click instead
    ''' shows the default instance as a modal dialog.
    ''' </summary>
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        Dim optionsForm As New HydraOptions

        optionsForm.Show()
    End Sub


    ''' <summary>
    ''' Marks every item of one feed as read. The feed is the one selected in treeRSS, or else in
    ''' TreeRSSList, and the node's ToolTipText holds the feed address.
    ''' </summary>
    Private Sub btnCatchUpRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatchUpRSS.Click
        Try
            Dim curRSSAddress As String = ""
            Dim FeedID As Integer
            Dim sCommand1 As OleDbCommand
            Dim sCommand As OleDbCommand
            Dim ORConnection As OleDbConnection

            ' treeRSS wins when both trees have a selection. With neither, the address stays ""
            ' and nothing is touched.
            If treeRSS.SelectedNode IsNot Nothing Then
                curRSSAddress = treeRSS.SelectedNode.ToolTipText
            ElseIf TreeRSSList.SelectedNode IsNot Nothing Then
                curRSSAddress = TreeRSSList.SelectedNode.ToolTipText
            End If

            If curRSSAddress <> "" Then

                ORConnection = New OleDbConnection()
                ORConnection.ConnectionString = My.Settings.HydraDBConnectionString
                ORConnection.Open()

                sCommand = New OleDbCommand
                sCommand.Connection = ORConnection
                sCommand.CommandText = "SELECT RSSID From RSSFeeds WHERE Address = ?;"
                sCommand.Parameters.Add("@Address", OleDbType.VarChar).Value = curRSSAddress
                ' CInt of Nothing is 0, so an address with no RSSFeeds row gives FeedID 0 instead
                ' of an error.
                FeedID = CInt(sCommand.ExecuteScalar)

                sCommand1 = New OleDbCommand
                sCommand1.Connection = ORConnection
                sCommand1.CommandText = "UPDATE RSSItems SET [read]=? Where RSSFeedID=?"
                ' The read flag is the text "T", not a Boolean, and every item whose RSSFeedID
                ' matches is set at once.
                sCommand1.Parameters.Add("@read", OleDbType.VarChar).Value = "T"
                sCommand1.Parameters.Add("@RSSFeedID", OleDbType.Integer).Value = FeedID
                sCommand1.ExecuteNonQuery()

                ORConnection.Close()
                ORConnection.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The IsBusy check stops a second click from calling RunWorkerAsync on a running worker, which
    ''' would raise InvalidOperationException. The stop button is enabled before the worker starts.
    ''' </summary>
    Private Sub bbtnUpdateAllRSS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbtnUpdateAllRSS.Click
        If BackgroundWorker1.IsBusy Then Exit Sub
        btnStoprefreshRSS.Enabled = True
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' A link clicked inside this tooltip's markup opens its HRef in a new tab.
    ''' </summary>
    Private Sub ttpLink_MarkupLinkClick(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.MarkupLinkClickEventArgs) Handles ttpLink.MarkupLinkClick
        Try
            CreateNewTab(e.HRef)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens a new tab on the active browser tab's current address. If that tab has no Url yet,
    ''' ToString throws and the catch hides it, so no tab opens.
    ''' </summary>
    Private Sub bbtnDuplicateTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbtnDuplicateTab.Click, btnCloneTab1.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = CType(Me.ActiveMdiChild, Hydra.frmBrowser)
                If Not activeDoc Is Nothing Then
                    CreateNewTab(activeDoc.wb.Url.ToString)

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnNewPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewPreset.Click
        ' False here and True in btnCreatePresetFromSession_Click. The two handlers differ only in
        ' this flag before the same modal dialog opens.
        NewPreset = False
        frmNewPreset.ShowDialog()

    End Sub

    Private Sub btnCreatePresetFromSession_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreatePresetFromSession.Click, btnNewPresetTabs.Click
        NewPreset = True
        frmNewPreset.ShowDialog()

    End Sub

    ''' <summary>
    ''' Turns btnUpdateFeed back on once BackgroundWorker2 finishes, whether it completed, failed or
    ''' was cancelled.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        btnUpdateFeed.Enabled = True
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        RadioStationsManager.Show()
    End Sub

    Private Sub btnViewHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewHistory.Click
        ' Opens the Windows History special folder as a path in a new tab, not as a web address.
        CreateNewTab(Environment.GetFolderPath(Environment.SpecialFolder.History))

    End Sub

    Private Sub btnPacman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPacman.Click
        Dim NewSideBar As String
        ' Each sidebar handler builds an absolute path under StartupPath\Helpers\SideBars and
        ' passes it to CreateSidebar with a caption. They differ only in path and caption.
        NewSideBar = Application.StartupPath & "\Helpers\SideBars\Games\Pacman\pacman.htm"
        CreateSidebar(NewSideBar, "Pacman")

    End Sub

    Private Sub btnWiredSidebar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWiredSidebar.Click
        Dim NewSideBar As String
        NewSideBar = Application.StartupPath & "\Helpers\SideBars\Tech\Wired\wired.htm"
        CreateSidebar(NewSideBar, "Wired")

    End Sub

    Private Sub btnTechCrunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechCrunch.Click
        Dim NewSideBar As String
        NewSideBar = Application.StartupPath & "\Helpers\SideBars\Tech\TechCrunch\TechCrunch.htm"
        CreateSidebar(NewSideBar, "TechCrunch")

    End Sub

    Private Sub btnOreillySidebar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOreillySidebar.Click
        Dim NewSideBar As String
        NewSideBar = Application.StartupPath & "\Helpers\SideBars\Tech\Oreilly Radar\Oreilly.htm"
        CreateSidebar(NewSideBar, "O'Reilly Radar")

    End Sub


    ''' <summary>
    ''' Runs once per timer tick. rssElapsedSeconds grows by a fixed 60 per tick, and curTime is the
    ''' copy that bkgDownloadRSS_DoWork reads.
    ''' </summary>
    Private Sub timRSS_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timRSS.Tick
        On Error Resume Next
        rssElapsedSeconds = rssElapsedSeconds + 60
        curTime = rssElapsedSeconds
        bkgDownloadRSS.WorkerSupportsCancellation = True
        ' RunWorkerAsync raises InvalidOperationException while the previous pass is still busy.
        ' On Error Resume Next swallows it, so that tick's check does not run, but rssElapsedSeconds
        ' has already advanced.
        bkgDownloadRSS.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. It goes through every RSSFeeds row and downloads the feeds that
    ''' are due for the current curTime.
    ''' </summary>
    Private Sub bkgDownloadRSS_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkgDownloadRSS.DoWork
        ' With On Error Resume Next a failed statement is skipped instead of ending the sub. That
        ' is why Open is followed by an explicit State check rather than a Try.
        On Error Resume Next
        Dim ORConnection As OleDbConnection
        Dim sCommand As OleDbCommand
        ORConnection = New OleDbConnection
        sCommand = New OleDbCommand
        ORConnection.ConnectionString = My.Settings.HydraDBConnectionString
        ORConnection.Open()
        ' If the database could not be opened, no feed is checked on this pass.
        If ORConnection.State <> System.Data.ConnectionState.Open Then Exit Sub
        sCommand.Connection = ORConnection
        sCommand.CommandText = "SELECT * FROM RSSFeeds"

        Dim odrReader As OleDbDataReader

        odrReader = sCommand.ExecuteReader
        While odrReader.Read
            ' rssElapsedSeconds grows by 60 on every tick, so a feed is due whenever the running
            ' total is a multiple of TimeToLive*60. For example, TimeToLive 15 gives a divisor of
            ' 900, so the feed fires on ticks 15, 30, 45 and so on.
            If (curTime Mod (odrReader.Item("TimeToLive") * 60)) = 0 Then
                ' curRSSAddress is a form field, not a parameter, because backgroundRSSDownload
                ' takes no arguments and reads the address from there.
                curRSSAddress = odrReader.Item("Address")
                Dim T1 As New System.Threading.Thread(AddressOf backgroundRSSDownload)
                T1.Start()
                ' Join makes DoWork wait for each download. Feeds are fetched one at a time, and
                ' curRSSAddress is not overwritten by the next due feed before the current thread
                ' has used it.
                T1.Join()
            End If
        End While
        ' The reader is closed before the connection. Once the loop ends, these lines free the
        ' command and connection that every pass opens.
        odrReader.Close()
        sCommand.Dispose()
        ORConnection.Close()
        ORConnection.Dispose()

    End Sub
    ''' <summary>
    ''' Downloads the feed in curRSSAddress through DownloadRSS. When the ShowRSSTooltips setting is
    ''' on, it then fills the tray icon's balloon text, icon and title. Errors are skipped, not
    ''' raised.
    ''' </summary>
    Private Sub backgroundRSSDownload()
        On Error Resume Next
        DownloadRSS(curRSSAddress)
        If My.Settings.ShowRSSTooltips = True Then
            ' The balloon text is the localized "updating" message followed directly by the feed
            ' address.
            notIcon.BalloonTipText = msgUpdating.Text & curRSSAddress
            notIcon.BalloonTipIcon = ToolTipIcon.Info
            notIcon.BalloonTipTitle = msgUpdateRSS.Text
            ' The argument is the balloon timeout in milliseconds; the balloon is a window, shown on this form's thread.
            BeginInvoke(New Action(Of Integer)(AddressOf notIcon.ShowBalloonTip), 100)
        End If

    End Sub

    Private Sub btnVirusInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVirusInfo.Click
        Dim NewSideBar As String
        NewSideBar = Application.StartupPath & "\Helpers\SideBars\Tech\VirusInfo\Virus.html"
        CreateSidebar(NewSideBar, "Virus Info")

    End Sub

    ''' <summary>
    ''' Shows the form's default RapidVideo window, the same window btnDownloadEmbedded_Click fills
    ''' with links.
    ''' </summary>
    Private Sub ButtonItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        RapidVideo.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds ActiveSession from all open browser tabs and saves it with SaveSession. Along the
    ''' way, each tab gets the favicon stored for its page's domain.
    ''' </summary>
    Friend Sub SurfingDone()
        Try
            ActiveSession.Clear()
            ' Walks MdiChildren by index so that intX also picks the matching tab in tabStrip1.
            For intX As Integer = 0 To Me.MdiChildren.Length - 1

                If TypeOf Me.MdiChildren(intX) Is frmBrowser Then
                    activeDoc = Me.MdiChildren(intX)
                    If Not activeDoc Is Nothing Then
                        If Not activeDoc.wb.Document Is Nothing Then

                            ' Favicons are looked up by page domain. For example, a page on
                            ' example.com uses profiles\<user>\favicons\example.com.ico, and tabs
                            ' with no such file keep their icon.
                            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & activeDoc.wb.Document.Domain & ".ico") Then
                                Dim formIcon As New Bitmap(Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & activeDoc.wb.Document.Domain & ".ico")
                                Dim tabIcon As System.Drawing.Icon = System.Drawing.Icon.FromHandle(formIcon.GetHicon())
                                activeDoc.Icon = tabIcon
                                tabStrip1.Tabs(intX).Icon = tabIcon
                                tabIcon.Dispose()
                                formIcon.Dispose()
                            End If
                            ' Only tabs with a non-empty address go into the session. Each entry
                            ' carries just the URL, and the other three arguments are Nothing.
                            If activeDoc.wb.Url.ToString <> "" Then
                                ActiveSession.Add(activeDoc.wb.Url.ToString, Nothing, Nothing, Nothing)

                            End If
                        End If
                    End If
                End If

                ' DoEvents lets the UI repaint between tabs while this loop runs on the UI thread.
                Application.DoEvents()
            Next
            ' The session is saved only after every child has been visited. An exception earlier
            ' in the loop skips the save entirely.
            SaveSession()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Two controls share this handler, and both show the options form modally.
    ''' </summary>
    Private Sub buttonOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOptions.Click, SettingsToolStripMenuItem.Click
        HydraOptions.ShowDialog()
    End Sub


    ''' <summary>
    ''' Export and import of settings both go through the FTP progress form, shown modally.
    ''' </summary>
    Private Sub btnExportImportSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportImportSettings.Click
        FTPProgressForm.ShowDialog()
    End Sub


    ''' <summary>
    ''' Runs RestoreBackup on a worker thread and shows the Login form when it ends, whether the
    ''' restore worked or reported an error.
    ''' </summary>
    Private Sub btnRestoreBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreBackup.Click
        Try
            Dim T1 As New System.Threading.Thread(AddressOf RestoreBackup)
            T1.Start()
            ' Join blocks the UI thread until RestoreBackup finishes, so Login only opens after
            ' the profile files are in place. It pumps messages meanwhile, since the worker hands
            ' its tray icon changes and message box to this thread.
            Do Until T1.Join(50)
                Application.DoEvents()
            Loop
            Login.Show()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restores the default profile files from StartupPath\Restore.zip. Without that file it only
    ''' shows an error. Like the backup restore, it waits on the worker while pumping messages.
    ''' </summary>
    Private Sub btnRestoreOriginal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreOriginal.Click
        On Error Resume Next
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Restore.zip") = False Then
            MessageBoxEx.Show(msgValidRestoreFile.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim T1 As New System.Threading.Thread(AddressOf UnzipRestore)
            T1.Start()
            Do Until T1.Join(50)
                Application.DoEvents()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so every change to the tray icon and the closing message box goes
    ''' through Invoke. Any exception is swallowed, and the tray text is then left at the
    ''' "restoring" message.
    ''' </summary>
    Friend Sub UnzipRestore()
        Try
            Invoke(Sub() notIcon.Text = msgRestoreOriginal.Text)
            Dim zipFile As String = Application.StartupPath & "\Restore.zip"
            Dim files As Object = Nothing
            Dim restoreFiles() As String = {"blockedpopups.xml", "blockedads.xml", "Settings.xml", "bookmarklets.xml", "history.xml", "Identities.xml", "logins.xml", "MyFavorites.xml", "Presets.xml", "Providers.xml", "Search Items.xml", "Session.xml", "Tabs.xml", "WebForms.xml"}
            ' Only the entries named in restoreFiles are extracted into the current user's profile
            ' folder. Anything else in Restore.zip is left out.
            Xceed.Zip.QuickZip.Unzip(zipFile, Application.StartupPath & "\profiles\" & CurUserName & "\", True, True, False, restoreFiles)
            Invoke(Sub() notIcon.Text = msgRestoredSuccesfully.Text)
            Invoke(Sub() notIcon.Visible = False)
            Invoke(Sub() MessageBoxEx.Show("Original settings restored! Please log in again!", "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Information))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. BackupSynchronize, driven by a ZipProgessForm, unzips the backup
    ''' into CurUserName's profile. A favicons folder missing after the unzip is created and filled
    ''' with copies from the Guest profile.
    ''' </summary>
    Friend Sub RestoreBackup()
        Try
            Invoke(Sub() notIcon.Text = msgRestoringBackup.Text)
            Dim zipForm As ZipProgessForm = New ZipProgessForm
            Dim backupSync As BackupSynchronize = New BackupSynchronize(zipForm)
            backupSync.UnzipFiles(CurUserName)
            ' The copy runs only when the folder did not exist, so favicons that came with the
            ' backup are never replaced by the Guest set.
            If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\profiles\" & CurUserName & "\favicons\") Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\profiles\" & CurUserName & "\favicons\")
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\profiles\Guest\favicons\", Application.StartupPath & "\profiles\" & CurUserName & "\favicons\", True)
            End If
            Invoke(Sub() notIcon.Text = msgRestoredSuccesfully.Text)
            Invoke(Sub() notIcon.Visible = False)
        Catch ex As Exception
            ' Unlike UnzipRestore, a failure here is shown to the user. The message box is
            ' marshalled to the UI thread.
            Invoke(Sub() MessageBoxEx.Show(ex.Message, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Error))
        End Try
    End Sub

    Friend Sub MakeBackup()

    End Sub

    ''' <summary>
    ''' Runs script inside the active tab's page. It opens a window on a link-submission site with
    ''' the page's own address, URI-encoded, as the url parameter.
    ''' </summary>
    Private Sub btnDiggThis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiggThis.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = CType(Me.ActiveMdiChild, Hydra.frmBrowser)
                If Not activeDoc Is Nothing Then
                    activeDoc.wb.Navigate2("javascript:window.open('http://digg.com/submit?phase=2&url='+encodeURIComponent(location.href))()")
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnTechnoratiHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechnoratiHome1.Click
        CreateNewTab("http://www.technorati.com")
    End Sub

    Private Sub btnYahooMusic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooMusic.Click
        CreateNewTab("http://music.yahoo.com/")

    End Sub

    Private Sub btnYahooNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooNews.Click
        CreateNewTab("http://news.yahoo.com/")

    End Sub

    Private Sub btnYahooFinances1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooFinances1.Click
        CreateNewTab("http://finance.yahoo.com/")

    End Sub

    ''' <summary>
    ''' Each language handler stores the culture name in LanguageSel and switches the UI culture for
    ''' this run. The message asks for a restart, here in Croatian, because forms already built keep
    ''' their old text.
    ''' </summary>
    Private Sub btnHrvatski_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHrvatski.Click
        My.Settings.LanguageSel = "hr-HR"
        My.Application.ChangeUICulture("hr-HR")
        MessageBoxEx.Show("Molim restartajte Hydru kako bi promjena imala efekt!", "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub btnEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnglish.Click
        My.Settings.LanguageSel = "en-US"
        My.Application.ChangeUICulture("en-US")
        MessageBoxEx.Show("Please restart Hydra in order for changes to take effect!", "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub btnItalianLang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalianLang.Click
        My.Settings.LanguageSel = "it-IT"
        My.Application.ChangeUICulture("it-IT")
        MessageBoxEx.Show("Please restart Hydra in order for changes to take effect!", "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' The loading flag stops this from running while the form sets the checkbox at start.
    ''' Afterwards each change flips SpeedBrowsing and writes it to Settings.xml.
    ''' </summary>
    Private Sub chkSpeedBrowsing_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkSpeedBrowsing.CheckedChanged
        Try
            If loading = False Then
                ' The value is toggled rather than read from the checkbox, so it stays correct
                ' only while SpeedBrowsing and the checkbox start out equal.
                SpeedBrowsing = Not SpeedBrowsing
                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                    Dim xml As Chilkat.Xml

                    xml = New Chilkat.Xml
                    xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    ' A Settings.xml without the tag first gets it added and saved.
                    ' UpdateChildContent then writes the current value, and the file is saved
                    ' again.
                    If xml.HasChildWithTag("speedbrowsing") = False Then
                        xml.NewChild("speedbrowsing", SpeedBrowsing)
                        xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    End If
                    xml.UpdateChildContent("speedbrowsing", SpeedBrowsing)
                    xml.GetRoot2()
                    xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    xml.Dispose()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Gathers the addresses of embedded media in the active tab and hands them to the RapidVideo
    ''' window. A page with no document or no such elements does nothing.
    ''' </summary>
    Private Sub btnDownloadEmbedded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadEmbedded.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            Dim ActiveTab As frmBrowser = CType(Me.ActiveMdiChild, Hydra.frmBrowser)
            ' The page's embedded objects (<embed src>, <object data>) go to the Hydra Download
            ' window, one address per line as its Paste takes them from the clipboard.
            If ActiveTab.wb.Document Is Nothing Then Exit Sub
            Dim links As New List(Of String)
            ' Each pair is "tag|attribute", split at the bar. For example, "object|data" reads the
            ' data attribute of every object element.
            For Each tagName As String In {"embed|src", "object|data"}
                For Each el As HtmlElement In ActiveTab.wb.Document.GetElementsByTagName(tagName.Split("|"c)(0))
                    Dim src As String = el.GetAttribute(tagName.Split("|"c)(1))
                    If src <> "" Then links.Add(New Uri(ActiveTab.wb.Url, src).ToString)
                Next
            Next
            If links.Count = 0 Then Exit Sub
            RapidVideo.Show()
            ' This overwrites whatever the user had on the clipboard.
            Clipboard.SetText(String.Join(vbCrLf, links.ToArray))
            RapidVideo.Paste()
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the listed ribbon parts and panels as one group, recalculates the ribbon
    ''' layout, and then writes the checked state to Settings.xml as "simplified".
    ''' </summary>
    Private Sub chkSimple_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkSimple.CheckedChanged
        Try
            ' Also runs while the saved setting is restored at start, so simple mode comes back
            ' with it. The panel list below must stay identical in both branches.
                If chkSimple.Checked = True Then
                    ribPresets.Visible = False
                    ButtonItem1.Visible = False
                    ItemContainer1.Visible = False
                    ribbSidebars.Visible = False
                    RibbonBar2.Visible = False
                    ItemContainer36.Visible = False
                    ribDocumentTools.Visible = False
                    ribbAutoLogins.Visible = False
                    ribbSearchProviders.Visible = False
                    ribbExtract.Visible = False
                    ribbFTPTools.Visible = False
                    ItemContainer15.Visible = False
                    TabControl1.Visible = False
                    expSplit.Visible = False
                    ExpandablePanel1.Visible = False
                    ribbonControl1.RecalcLayout()
                Else
                    ribPresets.Visible = True
                    ButtonItem1.Visible = True
                    ItemContainer1.Visible = True
                    ribbSidebars.Visible = True
                    RibbonBar2.Visible = True
                    ItemContainer36.Visible = True
                    ribDocumentTools.Visible = True
                    ribbAutoLogins.Visible = True
                    ribbSearchProviders.Visible = True
                    ribbExtract.Visible = True
                    ribbFTPTools.Visible = True
                    ItemContainer15.Visible = True
                    TabControl1.Visible = True
                    expSplit.Visible = True
                    ExpandablePanel1.Visible = True
                    ribbonControl1.RecalcLayout()
                End If
            ' simplified is set from the checkbox, not toggled, so it always matches the visible
            ' state before it is saved.
            simplified = chkSimple.Checked

            ' The save follows the same add-then-update pattern as speedbrowsing, and a profile
            ' without Settings.xml gets no write at all.
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                Dim xml As Chilkat.Xml

                xml = New Chilkat.Xml
                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                If xml.HasChildWithTag("simplified") = False Then
                    xml.NewChild("simplified", simplified)
                    xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                End If
                xml.UpdateChildContent("simplified", simplified)
                xml.GetRoot2()
                xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                xml.Dispose()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Markup links in SuperTooltip1 open in a new tab, just as in ttpLink.
    ''' </summary>
    Private Sub SuperTooltip1_MarkupLinkClick(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.MarkupLinkClickEventArgs) Handles SuperTooltip1.MarkupLinkClick
        Try
            CreateNewTab(e.HRef)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unsubscribes the selected feed: it deletes the feed's items and then the feed row, and
    ''' removes the tree node last. Only nodes with a parent qualify, so top-level nodes are
    ''' skipped. With no node selected, the exception reaches the outer catch and is shown in a
    ''' message box.
    ''' </summary>
    Private Sub btnUnsubscribe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnsubscribe.Click
        Try
            If treeRSS.SelectedNode.Parent IsNot Nothing Then
                If MessageBoxEx.Show(msgDeleteRSSChannel.Text, "Delete RSS channel?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim delFeedAddress As String = treeRSS.SelectedNode.ToolTipText

                    Dim ORConnection As OleDbConnection
                    ORConnection = New OleDbConnection
                    Try
                    ORConnection.ConnectionString = My.Settings.HydraDBConnectionString
                    If Not ORConnection.State = ConnectionState.Closed Then
                        ORConnection.Close()

                    End If
                    ORConnection.Open()

                    Dim ComRSS As OleDbCommand
                    ComRSS = New OleDbCommand

                    Dim FeedID As Integer

                    ComRSS.Connection = ORConnection
                    ComRSS.CommandText = "SELECT RssID FROM RssFeeds WHERE Address = ?"
                    ComRSS.Parameters.Add("@Address", OleDbType.VarChar).Value = delFeedAddress
                    FeedID = ComRSS.ExecuteScalar
                    ' The same command object is reused, so its parameters are cleared before the
                    ' next statement, and a fresh ? parameter is added for the last DELETE.
                    ComRSS.Parameters.Clear()

                    ' Items are deleted before their feed row, so no RSSItems row is left pointing
                    ' at a deleted RSSFeeds row. FeedID is an Integer, and it is joined into the
                    ' text as a number.
                    ComRSS.CommandText = "DELETE FROM RSSItems WHERE RSSFeedId = " & FeedID
                    ComRSS.ExecuteNonQuery()

                    ComRSS.CommandText = "DELETE FROM RSSFeeds WHERE Address = ?"
                    ComRSS.Parameters.Add("@Address", OleDbType.VarChar).Value = delFeedAddress
                    ComRSS.ExecuteNonQuery()

                    ' The node leaves the tree only once the feed is gone from the database.
                    treeRSS.SelectedNode.Remove()
                    Finally
                    ' Finally closes the connection whether the deletes work or throw. The
                    ' exception still reaches the outer catch.
                    ORConnection.Close()
                    ORConnection.Dispose()
                    End Try
                End If
            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Opens the same query on several web search sites, one new tab each. An empty search box
    ''' opens nothing.
    ''' </summary>
    Private Sub btnWebSearchTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebSearchTop.Click
        Try
            Dim curString As String = txSearchBox.ComboBoxEx.Text
            If curString <> "" Then
                ' EscapeDataString percent-encodes the query before it goes into each address. For
                ' example, "c# tips" becomes "c%23%20tips", so # and spaces do not break the URLs.
                curString = Uri.EscapeDataString(curString)

                CreateNewTab("http://www.google.com/search?hl=en&q=" & curString & "&btnG=Google+Search")
                CreateNewTab("http://search.yahoo.com/search;_ylt=A0geu_LgQxNHWsQAdx2l87UF?p=" & curString & "&ei=utf-8&iscqry=&fr=sfp")
                CreateNewTab("http://www.ask.com/web?q=" & curString & "&search=&qsrc=0&o=0&l=dir")
                CreateNewTab("http://www.altavista.com/web/results?itag=ody&q=" & curString & "&kgs=1&kls=0")
                CreateNewTab("http://search.msn.com/results.aspx?q=" & curString & "&FORM=MSNH")
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This is the image-search version of the web search above: same escaping, one tab per image
    ''' search site.
    ''' </summary>
    Private Sub btnImagesSearchTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImagesSearchTop.Click
        Try
            Dim curString As String = txSearchBox.ComboBoxEx.Text
            If curString <> "" Then
                curString = Uri.EscapeDataString(curString)
                CreateNewTab("http://images.google.com/images?hl=en&q=" & curString & "&um=1&ie=UTF-8&sa=N&tab=wi")
                CreateNewTab("http://images.search.yahoo.com/search/images;_ylt=A9iby4SZVxNH5SIAqU.LuLkF?ei=UTF-8&fr=&fr2=sfp&p=" & curString)
                CreateNewTab("http://www.ask.com/pictures?q=" & curString & "&qsrc=2072&o=0&l=dir")
                CreateNewTab("http://www.altavista.com/image/results?itag=ody&q=" & curString & "&kgs=1&kls=0")
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This is the video-search version. One address lists every video format filter the site
    ''' offers, so results are not limited to a single format.
    ''' </summary>
    Private Sub btnVideoSearchTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVideoSearchTop.Click
        Try
            Dim curString As String = txSearchBox.ComboBoxEx.Text
            If curString <> "" Then
                curString = Uri.EscapeDataString(curString)
                CreateNewTab("http://video.google.com/videosearch?hl=en&q=" & curString & "&um=1&ie=UTF-8&sa=N&tab=iv")
                CreateNewTab("http://video.search.yahoo.com/video;_ylt=A0geu_LgQxNHWsQAbh2l87UF?ei=UTF-8&fr2=tab-web&fr=&p=" & curString)
                CreateNewTab("http://www.ask.com/video?q=" & curString & "&qsrc=179&o=0&l=dir")
                CreateNewTab("http://www.altavista.com/video/results?itag=ody&q=" & curString & "&mvf=mpeg&mvf=avi&mvf=qt&mvf=msmedia&mvf=realmedia&mvf=flash&mvf=other&mvd=all")
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

End Class
