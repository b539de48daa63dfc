' Collects a download link and destination and queues the download in RapidVideo's list view, also
' recording it through AddNewDownload. The link is prefilled from the clipboard. Links accepted by
' RsDownloader.IsRapidshareLink become RapidShareItem entries. Video links are resolved by
' GetVideoLink into a direct URL and a suggested filename. Other links become plain
' FileDownloadItem entries. For videos txt_dest holds a folder, otherwise a full file path; the
' browse picture, the overwrite check and Add all rely on that split.
Imports DevComponents.DotNetBar

Public Class AddLink
    ''' <summary>
    ''' Holds the resolved video from the last video Add, supplying the direct URL and suggested
    ''' filename.
    ''' </summary>
    Private GFile As GetVideoLink.VideoFileInfo

    Private Sub AddLink_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub AddLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next, a clipboard read failure just leaves the fields empty.
        On Error Resume Next
        Dim sClipboard As String
        sClipboard = My.Computer.Clipboard.GetText
        If IsURL(sClipboard) Then
            ' Spaces are stripped before the text goes into the link box. A video link gets only
            ' the download folder as its destination, because the filename comes later from the
            ' resolved video.
            Me.txt_link.Text = sClipboard.Replace(" ", "")
            If GetVideoLink.IsVideo(sClipboard) Then
                txt_dest.Text = sMyDown
            End If
        End If

    End Sub

    Private Sub txt_link_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_link.TextChanged
        On Error Resume Next

        ' The add button tracks URL validity on every edit.
        ButtonX1.Enabled = IsURL(Me.txt_link.Text)
        If IsURL(Me.txt_link.Text) Then
            If Not GetVideoLink.IsVideo(txt_link.Text) Then
                ' Each edit of a non-video URL rebuilds the destination from the download folder
                ' and GetFilename's result, discarding any path picked earlier.
                txt_dest.Text = sMyDown & "\" & FileDownload.GetFilename(Me.txt_link.Text)
            End If


        End If

    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        PictureBox1.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BorderStyle = BorderStyle.None
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Video destinations are folders, so a folder browser opens there. Other links get a save
        ' dialog seeded with the current file name.
        If GetVideoLink.IsVideo(txt_link.Text) Then
            Using o As New FolderBrowserDialog
                o.SelectedPath = sMyDown
                o.ShowNewFolderButton = True
                o.Description = msgVideoSelectDest.Text
                If o.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txt_dest.Text = o.SelectedPath
                End If
            End Using
        Else
            Using o As New SaveFileDialog
                o.FileName = IO.Path.GetFileName(txt_dest.Text)
                If o.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txt_dest.Text = o.FileName
                End If
            End Using
        End If

    End Sub

    Sub Add()
        Try

            If RsDownloader.IsRapidshareLink(txt_link.Text) Then
                'add link to rapidshare list
                Dim r As New RapidShareItem
                r.Url = txt_link.Text
                r.Filename = txt_dest.Text
                r.Status = RsDownloader._Status.Ready
                RapidVideo.ListView1.Items.Add(r)
                r.Bound()
                AddHandler r.DownloadCompleted, AddressOf RapidVideo.Item_DownloadCompleted
                ' The size is passed as 0 here, unlike the FD branches, which query it with
                ' GetFileSize. The "RS" tag marks this kind of entry.
                AddNewDownload(txt_link.Text, txt_dest.Text, 0, r.Status, Now, "", 0, "", "", "RS", True, False)
            Else

                Dim f As FileDownloadItem
                If GetVideoLink.IsVideo(txt_link.Text) Then
                    Dim g As New GetVideoLink
                    lbl_google.Show()
                    ' DoEvents lets the label paint before the blocking GetVideo call.
                    Application.DoEvents()
                    GFile = g.GetVideo(txt_link.Text)
                    ' The final path is the chosen folder plus the resolved name.
                    Dim sVideoDest As String = txt_dest.Text & "\" & GFile.SuggestedFilename
                    f = New FileDownloadItem(GFile.Url)
                    f.FileName = sVideoDest
                    f.IsVideo = True
                    AddNewDownload(GFile.Url, sVideoDest, FileDownload.GetFileSize(GFile.Url), f.Status, Now, "", 0, "", "", "FD", False, True)
                Else
                    f = New FileDownloadItem(txt_link.Text)
                    f.FileName = txt_dest.Text
                    AddNewDownload(txt_link.Text, txt_dest.Text, FileDownload.GetFileSize(txt_link.Text), f.Status, Now, "", 0, "", "", "FD", False, False)
                End If

                ' AddNewDownload has already received f.Status, so the recorded status is the
                ' item's initial one, not Ready.
                f.Status = FileDownloadItem.eStatus.Ready
                RapidVideo.ListView1.Items.Add(f)
                f.Bound()
                AddHandler f.DownloadCompleted, AddressOf RapidVideo.Item_DownloadCompleted
            End If
            ' Only reached when every step succeeded; any exception is reported and the dialog
            ' stays open.
            Me.Close()
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Hydra Download", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' ButtonX1_Click disabled the button before calling Add, so it is re-enabled here to
            ' allow a retry.
            ButtonX1.Enabled = True
        End Try
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        On Error Resume Next

        ' For video links txt_dest is a folder, so FileExists is false and no overwrite prompt
        ' appears. Declining the prompt returns focus with the path selected for editing.
        If My.Computer.FileSystem.FileExists(txt_dest.Text) Then
            If MessageBoxEx.Show(msgVideoFileExists.Text, "Hydra Download", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                Kill(txt_dest.Text)
            Else
                txt_dest.Focus()
                txt_dest.SelectAll()
                Exit Sub
            End If
        End If

        ' The button is disabled before Add so repeated clicks cannot queue the same link twice.
        ButtonX1.Enabled = False
        Add()

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
