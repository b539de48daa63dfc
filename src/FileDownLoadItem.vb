' Shows one download as a ListView row: the name is column 0, a progress bar sits in a
' ListViewBoundPanel over column 1, and size, received bytes, speed and status fill subitems 2 to
' 5. A FileDownload does the transfer, and its events are passed to the list's thread and written
' into the row. Once the row is in a list, Bound adds the panel and starts a timer that keeps
' every bound panel aligned with its row. A successful transfer is moved into place unless it is a
' video, then recorded and announced through DownloadCompleted. Delete tears the row down.
Imports System.IO
Public Class FileDownloadItem
    Inherits System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' The handlers below are attached through WithEvents, so assigning another object to this
    ''' field moves them to that object, and assigning Nothing detaches them.
    ''' </summary>
    Private WithEvents Fld As New FileDownload
    Private _FileName As String
    Private _size As Long
    Private _Speed As String
    Private _Status As eStatus
    Private _IsVideo As Boolean
    Private _Progress As Integer
    Private _Received As Long
    Private _Date As Date
    Public Event DownloadCompleted(ByVal sender As FileDownloadItem)
    Private _Tag As String
    Private _Description As String

    Public Sub Start()
        ' Video downloads write straight to FileName. Other downloads write to "<name>.temp" in
        ' sTemp and are moved to FileName on success. Delete builds the same paths, so the two
        ' must stay in step.
        If _IsVideo Then

            Fld.DestinationFile = _FileName
        Else
            Fld.DestinationFile = sTemp & IO.Path.GetFileName(_FileName) & ".temp"
        End If

        Fld.Start()
        Me.Status = eStatus.Downloading
        
    End Sub

    ''' <summary>
    ''' Aborts the transfer in both cases; bPause only chooses the status shown, with True giving
    ''' Paused and False giving Ready.
    ''' </summary>
    Public Sub StopDownload(ByVal bPause As Boolean)
        Fld.Abort()
        If bPause Then
            Me.Status = eStatus.Paused
        Else
            Me.Status = eStatus.Ready
        End If
    End Sub

    Public Property Url() As String

        Get
            Return Fld.SourceUrl
        End Get
        Set(ByVal Value As String)

            Fld.SourceUrl = Value

        End Set
    End Property
    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal Value As String)

            _FileName = Value
            ' Only the file name part is shown in the first column, while the full path is kept
            ' for moving and deleting; for C:\dl\a.zip the row shows a.zip.
            Me.Text = IO.Path.GetFileName(_FileName)
        End Set
    End Property
    Public Property dDate() As Date
        Get
            Return _Date
        End Get
        Set(ByVal value As Date)
            _Date = value
        End Set
    End Property
    Public Enum eStatus
        Ready
        Paused
        Completed
        Downloading
        Cancelled
    End Enum
    ''' <summary>
    ''' The setter also rewrites the status column. That text is never read back, so _Status is the
    ''' value Delete tests.
    ''' </summary>
    Public Property Status() As eStatus
        Get
            Return _Status
        End Get
        Set(ByVal Value As eStatus)

            _Status = Value
            Select Case _Status
                Case eStatus.Paused
                    Me.StatusText = "Paused"
                Case eStatus.Completed
                    Me.StatusText = "Completed!"
                Case eStatus.Ready
                    Me.StatusText = "Ready.."
                Case eStatus.Downloading
                    Me.StatusText = "Downloading.."
                Case eStatus.Cancelled
                    Me.StatusText = "Cancelled"
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Needs the five subitems the constructor adds, since before them index 5 is out of range.
    ''' </summary>
    Public WriteOnly Property StatusText() As String
        Set(ByVal Value As String)
            Me.SubItems(5).Text = Value
        End Set
    End Property

    Public Property IsVideo() As Boolean
        Get
            Return _IsVideo
        End Get
        Set(ByVal Value As Boolean)
            _IsVideo = Value
        End Set
    End Property
    ''' <summary>
    ''' Maximum is 100 and Minimum stays at the ProgressBar default of 0, so the value is a
    ''' percentage; ProgressBar throws for a value outside 0 to 100.
    ''' </summary>
    Public Property Progress() As Integer

        Get
            Return _Progress
        End Get
        Set(ByVal Value As Integer)
            _Progress = Value
            xProgress.Value = Value

        End Set
    End Property

    Public Property Size() As Long
        Get
            Return _size
        End Get
        Set(ByVal Value As Long)
            _size = Value
            Me.SubItems(2).Text = SetBytes(_size)
        End Set
    End Property
    Public Property Speed() As String

        Get
            Return _Speed
        End Get
        Set(ByVal Value As String)
            _Speed = Value
            Me.SubItems(4).Text = _Speed
        End Set
    End Property
    Public Property Received() As Long

        Get
            Return _Received
        End Get
        Set(ByVal Value As Long)
            _Received = Value
            Me.SubItems(3).Text = SetBytes(Value)
        End Set
    End Property

    Public Property TagString() As String
        Get
            Return _Tag
        End Get
        Set(ByVal value As String)
            _Tag = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Public ReadOnly Property Downloader() As FileDownload
        Get
            Return Fld
        End Get
    End Property

    ''' <summary>
    ''' The constructor sets the interval to 1, so panels follow scrolling and column resizing
    ''' almost at once. The timer runs only after Bound starts it.
    ''' </summary>
    Private WithEvents Timer1 As New System.Windows.Forms.Timer 'Maintain controls bounds
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Control.CheckForIllegalCrossThreadCalls = False
            ' Repositions every ListViewBoundPanel in the list, not just this row's, so each bound
            ' row's timer repeats the same work.
            For Each ctl As ListViewBoundPanel In ListView.Controls
                ctl.Bound(ListView)

            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. Url is set first because GetFileSize reads it. The five empty subitems
    ''' must exist before Size writes subitem 2 and before any status text goes to subitem 5.
    ''' </summary>
    Public Sub New(ByVal sUrl As String)
        Url = sUrl
        _IsVideo = False
        Me.Timer1.Interval = 1
        Me.xProgress.Dock = DockStyle.Fill
        Me.xProgress.Maximum = 100
        Me.FileName = ""
        Me.SubItems.Add("")
        Me.SubItems.Add("")
        Me.SubItems.Add("")
        Me.SubItems.Add("")
        Me.SubItems.Add("")
        Me.Size = FileDownload.GetFileSize(Url)
        xPanel.Controls.Add(xProgress)
        ' Ties the panel to this row and to column 1, where the progress bar appears.
        xPanel.OwnerListItem = Me
        xPanel.CollumnNumber = 1
        ' "FD" marks this row type, while RapidShareItem rows use "RS".
        Me.Tag = "FD"
        ' This creation time is the date passed to AddNewDownloaded when the download succeeds.
        dDate = Now

    End Sub
    ''' <summary>
    ''' Unless the download completed, the temp file (a video's own file) is removed first. Any error
    ''' is only shown in a message box; the panel, the progress bar and the timer are then released and
    ''' the row is removed anyway.
    ''' </summary>
    Public Sub Delete()
        Try
            If Not Me.Status = eStatus.Completed Then
                Dim sPath As String = If(IsVideo, Me.FileName, sTemp & IO.Path.GetFileName(Me.FileName) & ".temp")
                Kill(sPath)
            End If

        Catch exx As Exception
            MsgBox(exx.ToString)
        End Try
        Me.Fld = Nothing
        xPanel.Dispose()
        xProgress.Dispose()
        Timer1.Dispose()

        Me.Remove()
    End Sub

    Dim xPanel As New ListViewBoundPanel
    Public xProgress As New ProgressBar
    ''' <summary>
    ''' Call this only after the item is in a ListView, since Me.ListView is Nothing before that.
    ''' </summary>
    Public Sub Bound()
        Me.ListView.Controls.Add(xPanel)
        Timer1.Start()

    End Sub
    ''' <summary>
    ''' A failed download changes nothing here. On success, DownloadCompleted is raised once the
    ''' file is in place, recorded in Downloaded and Completed (its handler removes the row).
    ''' </summary>
    ' FileDownload reports from its own thread; the row and its progress bar are changed on the
    ' list's thread (two downloads changing them at once break the list).
    Private Function OnListThread(ByVal report As MethodInvoker) As Boolean
        ' Returns False when there is no list yet or the caller is already on the list's thread,
        ' so the handler goes on inline. Otherwise it queues the handler and returns True. The
        ' queued call runs on the list's thread, where InvokeRequired is False, so the body runs
        ' once.
        If ListView Is Nothing OrElse Not ListView.InvokeRequired Then Return False
        ListView.BeginInvoke(report)
        Return True
    End Function

    Private Sub Fld_DownloadCompleted(ByVal bSuccess As Boolean) Handles Fld.DownloadCompleted
        If OnListThread(Sub() Fld_DownloadCompleted(bSuccess)) Then Exit Sub
        If bSuccess = True Then
            If Not IsVideo Then
                ' Moves the file from the temp path chosen in Start to FileName. AllDialogs lets
                ' the Visual Basic file system API show its progress and error dialogs.
                My.Computer.FileSystem.MoveFile(Me.Downloader.DestinationFile, Me.FileName, FileIO.UIOption.AllDialogs)
            End If
            DeleteLink(Me.FileName)

            AddNewDownloaded(Me.Url, Me.FileName, Me.Size, Me.dDate, "", "")

            ' Completed is set before the event, so a later Delete skips removing the file, which
            ' is now the finished download.
            Me.Status = eStatus.Completed
            RaiseEvent DownloadCompleted(Me)
        End If
    End Sub

    Private Sub Fld_Progress(ByVal iProgress As Integer) Handles Fld.Progress
        If OnListThread(Sub() Fld_Progress(iProgress)) Then Exit Sub
        ' For iProgress 42, the bar shows 42 of 100.
        Me.Progress = iProgress
       
    End Sub

    Private Sub Fld_Received(ByVal iBytes As Long) Handles Fld.Received
        If OnListThread(Sub() Fld_Received(iBytes)) Then Exit Sub
        Me.Received = iBytes
    End Sub

    Private Sub Fld_Speed(ByVal sKb As String) Handles Fld.Speed
        If OnListThread(Sub() Fld_Speed(sKb)) Then Exit Sub
        Me.Speed = sKb
    End Sub
End Class
