''' <summary>
''' Shows one RsDownloader transfer as a ListView row with a progress bar panel over column 1, size,
''' received, speed and status text in subitems 2 to 5, and Tag "RS". RSD's events write into the
''' row. RSD_Status turns each reported state into status text and sets Status to Ready after most
''' failures, which keeps that text because the Status setter shows nothing for Ready. Completed
''' from RSD only raises DownloadCompleted, while assigning Completed to Status calls DeleteLink and
''' AddNewDownloaded and deletes the row. Bound must be called once the row is in a list.
''' </summary>
<Serializable()> _
Public Class RapidShareItem
    Inherits System.Windows.Forms.ListViewItem


    Private WithEvents RSD As New RsDownloader
    Private WithEvents Bw As New System.ComponentModel.BackgroundWorker
    Private _code As String
    Private _size As Integer
    Private _status As RsDownloader._Status
    Private _Progress As Integer
    Private _Date As Date
    Private _Speed As String
    Private _Tag As String
    Private _Description As String
    Public Event DownloadCompleted(ByVal sender As RapidShareItem)
    Public Sub Start()
        RSD.Start()


    End Sub

    Public Sub StopX()
        RSD.StopX()
        Status = RsDownloader._Status.Paused

    End Sub
    
    Public Sub Delete()
        RSD = Nothing
        xPanel.Dispose()
        xProgress.Dispose()
        Timer1.Dispose()
        Me.Remove()
    End Sub

    Public Property Url() As String

        Get
            Return RSD.Url
        End Get
        Set(ByVal Value As String)

            RSD.Url = Value

        End Set
    End Property
    Public Property Filename() As String

        Get
            Return RSD.FileName
        End Get
        Set(ByVal Value As String)
            RSD.FileName = Value
            Me.Text = RsDownloader.GetFilename(Value)
        End Set
    End Property
    Public Property Code() As String

        Get
            Return _code
        End Get
        Set(ByVal Value As String)
            _code = Value

            RSD.Code = Value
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
    Public WriteOnly Property StatusText() As String
        Set(ByVal Value As String)
            Me.SubItems(5).Text = Value
        End Set
    End Property
    Public Property Status() As RsDownloader._Status
        Get
            Return _status
        End Get
        Set(ByVal Value As RsDownloader._Status)

            _status = Value
            Select Case _status
                Case RsDownloader._Status.Paused
                    Me.StatusText = "Paused"
                Case RsDownloader._Status.Completed
                    DeleteLink(Me.Filename)

                    AddNewDownloaded(Me.Url, Me.Filename, Me.Size, Me.dDate, "", "")
                    Me.Delete()
            End Select


        End Set
    End Property


    Public Property Received() As String

        Get
            Return Me.SubItems(3).Text
        End Get
        Set(ByVal Value As String)
            Me.SubItems(3).Text = Value

        End Set
    End Property


    Public Property Progress() As Integer

        Get
            Return _Progress
        End Get
        Set(ByVal Value As Integer)
            _Progress = Value
            xProgress.Value = Value

        End Set
    End Property
    Public Property Size() As Integer
        Get
            Return _size
        End Get
        Set(ByVal Value As Integer)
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

    Public ReadOnly Property Downloader() As RsDownloader
        Get
            Return RSD
        End Get
    End Property

    Private WithEvents Timer1 As New System.Windows.Forms.Timer 'Maintain controls bounds
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            For Each ctl As ListViewBoundPanel In ListView.Controls
                ctl.Bound(ListView)

            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub New()
        Me.Timer1.Interval = 1
        Me.xProgress.Dock = DockStyle.Fill
        Me.xProgress.Maximum = 100
        Me.Text = "RapidShare File"


        Me.SubItems.Add("")
        Me.SubItems.Add("")
        Me.SubItems.Add("")
        Me.SubItems.Add("")

        Me.SubItems.Add("")
        xPanel.Controls.Add(xProgress)
        xPanel.OwnerListItem = Me
        xPanel.CollumnNumber = 1
        Me.Tag = "RS"
        dDate = Now
    End Sub

    Dim xPanel As New ListViewBoundPanel
    Public xProgress As New ProgressBar
    Public Sub Bound()
        Me.ListView.Controls.Add(xPanel)
        Timer1.Start()
    End Sub
    Private Sub RSD_eReceived(ByVal Received As String) Handles RSD.eReceived
        Me.Received = SetBytes(Received)
    End Sub

    Private Sub RSD_eSize(ByVal sSize As String) Handles RSD.eSize

        ' The sSize argument is ignored and the size is read from RSD. Sizes above
        ' 2,147,483,647 bytes do not fit Size, so only their text is shown.
        Dim lSize As Long = CLng(RSD.Size)
        If lSize > Integer.MaxValue Then
            Me.SubItems(2).Text = SetBytes(lSize)
        Else
            Me.Size = CInt(lSize)
        End If

    End Sub

    Private Sub RSD_eWait(ByVal Wait As Integer) Handles RSD.eWait
        Me.StatusText = "Waiting... " & Wait
    End Sub

    Private Sub RSD_ProgressChanged(ByVal Progress As Integer) Handles RSD.ProgressChanged
        xProgress.Value = Progress
    End Sub

    Private Sub RSD_Status(ByVal newStatus As RsDownloader._Status) Handles RSD.Status
        _status = newStatus

        Select Case newStatus
            Case RsDownloader._Status.DeletedFromRS
                MsgBox("File Deleted From RapidShare", MsgBoxStyle.Exclamation)
                Me.Delete()
            Case RsDownloader._Status.Fetching
                Me.StatusText = "Fetching..."
            Case RsDownloader._Status.Downloading
                Me.StatusText = "Downloading..."

            Case RsDownloader._Status.Completed

                Me.StatusText = "Completed"
                RaiseEvent DownloadCompleted(Me)


            Case RsDownloader._Status.LimitExceed
                Me.StatusText = "Limit Exceed Wait " & RSD.TimeToWait & " Mins"
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.ProxyNotSupported
                Me.StatusText = "Proxy not supported.."
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.ServerUnavailable
                Me.StatusText = "Server unavailable.."
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.IpAlreadyDownloading
                Me.StatusText = "IP Already Downloading a file.."
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.ReachedPerDayLimit
                Me.StatusText = "Reached per day limit! (Use proxy)"
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.TooManyUsers
                Me.StatusText = "Too many users!"
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.SavingFile
                Me.StatusText = "Saving file to Desktop.."
            Case RsDownloader._Status.ErrorChangeProxy
                Me.StatusText = "Error! Change proxy"
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.Stopped
                Me.StatusText = "Stopped.."
                Me.Status = RsDownloader._Status.Ready
            Case RsDownloader._Status.Cancelled
                Me.Status = RsDownloader._Status.Cancelled
                Me.StatusText = "Cancelled"
            Case RsDownloader._Status.NotFound
                Me.Status = RsDownloader._Status.Ready
                Me.StatusText = "Conection Error! Request time out."
            Case Else
                Me.StatusText = "Can't Download now.. try later"
        End Select

    End Sub

    Private Sub RSD_eImageCode(ByVal Img As System.Drawing.Image) Handles RSD.eImageCode
        Dim Cap As New ImageCode
        Cap.Mostrar(Img, RSD.TimeToWait, Me)
    End Sub



    Private Sub Bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Bw.RunWorkerCompleted

    End Sub

    Private Sub RSD_Speed(ByVal iBytes As Long) Handles RSD.Speed
        Me.Speed = SetBytes(iBytes)
    End Sub
End Class
