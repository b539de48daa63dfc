' Downloads an HTTP resource to a local file on a background thread and resumes from an existing
' partial file when the server honours a byte range. Start clears the _Abort flag and runs
' Download. Download sets up the request, picks append or create, then reads 1 MB chunks while
' UpdateStats and a once-a-second timer raise Size, Received, Progress and Speed events. Pause and
' Abort set the shared _Abort flag, which the loop checks after each read, and the Finally block
' always closes everything and raises DownloadCompleted. GetFileSize and GetFilename are
' standalone probes of a URL that use the same request settings.
Option Infer On

Imports System
Imports System.IO
Imports System.Net
Imports System.Threading


Imports System.IO.Path
Imports System.Text.Encoding
Imports System.IO.File
Imports System.Math
Imports System.Text.RegularExpressions

Public Class FileDownload

    Private thrDownload As Threading.Thread
    Private _SourceUrl As String = ""
    Private _DestFile As String = ""
    Private _SourceSize As Long = 0
    Private _TargetSize As Long = 0
#Region "   Var"
    ''' <summary>
    ''' This is the read request size and also the buffer's inclusive VB upper bound, so the buffer
    ''' is one byte longer than any single read asks for.
    ''' </summary>
    Private _Buffer As Long = 1048576 '1Mb Buffer
    Private _SizeAcc As Long = 0 'Size Accumulator
    Private _RetryCNT As Integer = 0
    Private _MaxRetry As Integer = 5 'five reties
    ''' <summary>
    ''' This flag is shared between the caller's thread and the download thread: Pause and Abort set
    ''' it, Start clears it, and the read loop also sets it after too many empty reads.
    ''' </summary>
    Private _Abort As Boolean = False
    Private ReturnValue As Boolean = False
    Private _Error As Boolean = False
#End Region
    Private _UserName As String = ""
    Private _Password As String = ""
    Private _Time_After As Date
    Private _time_before As Date

    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal Value As String)
            _UserName = Value
        End Set
    End Property
    Public Property PassWord() As String
        Get
            Return _Password
        End Get
        Set(ByVal Value As String)
            _Password = Value
        End Set
    End Property
    Public Property SourceUrl() As String
        Get
            Return _SourceUrl
        End Get
        Set(ByVal Value As String)
            _SourceUrl = Value
        End Set
    End Property
    Public Property DestinationFile() As String
        Get
            Return _DestFile
        End Get
        Set(ByVal Value As String)
            _DestFile = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this True stops the current download at the next loop check rather than suspending
    ''' it; calling Start again reopens the partial file and asks for the remaining byte range.
    ''' </summary>
    Public Property Pause() As Boolean
        Get
            Return _Abort
        End Get
        Set(ByVal Value As Boolean)
            _Abort = Value
        End Set
    End Property


    Public Event DownloadCompleted(ByVal bSuccess As Boolean)
    Public Event Speed(ByVal sKb As String)
    Public Event Progress(ByVal iProgress As Integer)
    Public Event Received(ByVal iBytes As Long)
    Public Event Size(ByVal iBytes As Long)


    ''' <summary>
    ''' Formats the speed as a whole number of KB, e.g. 512000 bytes over 2.0 s gives "250 kb"; any
    ''' failure sends "0 kb".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            _Time_After = Now
            Dim puretime As TimeSpan = _Time_After.Subtract(_time_before)
            RaiseEvent Speed(Format(((_SizeAcc / 1024) / (puretime.TotalSeconds)), "#######0") + " kb")
        Catch ex As Exception
            RaiseEvent Speed("0 kb")
        End Try
        _time_before = Now
        _SizeAcc = 0
    End Sub

    Public Sub Start()

        _Abort = False
        ' As a background thread it does not keep the process alive at exit, and every event is
        ' raised on this thread rather than on the UI thread.
        thrDownload = New Thread(New ThreadStart(AddressOf Download))
        thrDownload.IsBackground = True
        thrDownload.Start()

    End Sub

    Public Sub Abort()
        _Abort = True
    End Sub

    Public Sub Download()


        'Declares
        Dim Request As HttpWebRequest = Nothing

        Dim Response As HttpWebResponse = Nothing
        Dim fs As FileStream = Nothing
        Dim ResStream As Stream = Nothing
        Dim timer As Windows.Forms.Timer = Nothing
        Try
            'basic checking
            If _SourceUrl.Length = 0 Or _DestFile.Length = 0 Then
                ' Exit Sub inside the Try still runs the Finally, so DownloadCompleted is raised
                ' with the current ReturnValue.
                Exit Sub
            End If

            Request = DirectCast(WebRequest.Create(_SourceUrl), HttpWebRequest)
            Request.Timeout = 30000

            'Checking for existing target
            If Exists(_DestFile) Then
                ' A read-only file stops the download, whatever other flags it has.
                If (GetAttributes(_DestFile) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    Exit Sub
                End If
                'Checking for existing target size
                Dim fi As New IO.FileInfo(_DestFile)
                ' A non-empty partial file sets the starting count and asks for bytes from that
                ' offset on, e.g. 4000 existing bytes request the range from 4000.
                If fi.Length > 0 Then
                    _TargetSize = fi.Length
                    Request.AddRange(fi.Length)
                End If

            End If
            'Preparing Stufs
            Request.AllowAutoRedirect = True
            Request.MaximumAutomaticRedirections = 3
            ' This limit is counted in kilobytes, so a response with more than 4 KB of headers
            ' fails.
            Request.MaximumResponseHeadersLength = 4
            ' Preparing Authentification
            If _UserName.Length > 0 Then
                Dim Credential As New NetworkCredential(_UserName, _Password)
                Credential.Domain = Request.RequestUri.Host.ToLower
                Request.Credentials = Credential
            End If
            Request.UserAgent = ("Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; .NET CLR 2.0.50727;)")
            Response = DirectCast(Request.GetResponse, HttpWebResponse)
            'Checking Resume Capability
            If Not Response.Headers.ToString.Contains("Content-Range") And (_TargetSize <> 0) Then
                _TargetSize = 0
                Delete(_DestFile)
            End If
            ' Preparing SourceSize
            Dim result As [String]() = Response.Headers.GetValues("Content-Length")
            ' When resuming, Content-Length covers only the remaining bytes, so the total is the
            ' offset plus it, e.g. 4000 + 6000 = 10000; VB converts the header string for the sum.
            _SourceSize = CType(_TargetSize + result(0), Int64)
            ResStream = Response.GetResponseStream
            'Opening Destination File
            If Not Exists(_DestFile) Then
                fs = Create(_DestFile)
            Else
                fs = Open(_DestFile, FileMode.Append, FileAccess.Write, FileShare.Write)
            End If
            Dim count As Long = _Buffer
            Dim buffer As Byte() = New Byte(CInt(_Buffer)) {}
            timer = New Windows.Forms.Timer
            AddHandler timer.Tick, AddressOf Timer1_Tick
            timer.Interval = 1000
            _time_before = Now
            ' This Forms timer can only tick while UpdateStats pumps this thread's messages
            ' between reads.
            timer.Enabled = True
            Do While True

                UpdateStats()
                count = ResStream.Read(buffer, 0, CInt(count))
                _SizeAcc += count
                _TargetSize += count
                If count > 0 Then
                    fs.Write(buffer, 0, CInt(count))
                    count = _Buffer
                    _RetryCNT = 0 'reset retry count
                Else
                    ' An empty read before the expected total counts as a retry on the same
                    ' stream, and any read with data resets the count; once there are more than
                    ' _MaxRetry (5) in a row, _Abort and _Error are set, so the check below ends
                    ' with a False result.
                    count = _Buffer
                    If _TargetSize >= _SourceSize Then
                        Exit Do
                    Else
                        _RetryCNT += 1
                        If _RetryCNT > _MaxRetry Then
                            _Abort = True
                            _Error = True
                        End If
                    End If
                End If
                If _Abort Then
                    ReturnValue = False
                    Exit Sub
                End If
            Loop
            ReturnValue = True
        Catch ex As ThreadAbortException
            ' Mono aborts background threads at exit and waits for them: a message box here would
            ' keep the process alive. The abort goes on after this block.
        Catch ex As Exception
            MsgBox(ex.ToString)
            _Error = True
        Finally
            'cleaning stuffs
            If Not timer Is Nothing Then
                timer.Enabled = False
                timer = Nothing
            End If

            If Not fs Is Nothing Then
                fs.Close()
                fs = Nothing
            End If

            If Not ResStream Is Nothing Then
                ResStream.Close()
                ResStream = Nothing
            End If
            If Not Response Is Nothing Then
                Response.Close()
                Response = Nothing
            End If

            If Not Request Is Nothing Then
                Request.Abort()
                Request = Nothing
            End If
            RaiseEvent Speed("0 KB")
            'Sending Back the value
            RaiseEvent DownloadCompleted(ReturnValue)

        End Try
    End Sub

    ''' <summary>
    ''' Returns the URL's Content-Length as a number, e.g. a header of "6000" gives 6000; any
    ''' failure, a missing header included, returns 0, with a 5 s timeout and cleanup in Finally.
    ''' </summary>
    Public Shared Function GetFileSize(ByVal sUrl As String) As Long

        ' Declares
        Dim Request As HttpWebRequest = Nothing
        Dim Response As HttpWebResponse = Nothing

        Try
            Request = DirectCast(WebRequest.Create(sUrl), HttpWebRequest)
            Request.Timeout = 5000

            ' Preparing Stuffs
            Request.AllowAutoRedirect = True
            Request.MaximumAutomaticRedirections = 3
            Request.MaximumResponseHeadersLength = 4
            Request.UserAgent = ("Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; .NET CLR 2.0.50727;)")


            Response = DirectCast(Request.GetResponse, HttpWebResponse)

            ' Preparing SourceSize
            Dim result As [String]() = Response.Headers.GetValues("Content-Length")
            Return CLng(result(0))
        Catch ex As Exception
            Return 0
        Finally
            ' Cleaning Stuffs


            If Not Response Is Nothing Then
                Response.Close()
                Response = Nothing
            End If

            If Not Request Is Nothing Then
                Request.Abort()
                Request = Nothing
            End If
        End Try

    End Function

    Public Shared Function GetFilename(ByVal sUrl As String) As String

        ' Declares
        Dim Request As HttpWebRequest = Nothing
        Dim Response As HttpWebResponse = Nothing

        Try
            Request = DirectCast(WebRequest.Create(sUrl), HttpWebRequest)
            Request.Timeout = 5000

            ' Preparing Stuffs
            Request.AllowAutoRedirect = True
            Request.MaximumAutomaticRedirections = 3
            Request.MaximumResponseHeadersLength = 4
            Request.UserAgent = ("Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; .NET CLR 2.0.50727;)")

            Response = DirectCast(Request.GetResponse, HttpWebResponse)
#Region "   Updates"
            Dim Filename As String = String.Empty
            Dim ContentDisposition As String = Response.Headers("Content-disposition")


            ' A missing header reads as Nothing, which VB's = treats as equal to String.Empty, so
            ' it also lands here; the name is the last URL segment with "?" removed, e.g.
            ' ".../get?id=5" gives "getid=5".
            If ContentDisposition = String.Empty Then
                'This is the usual behaviour for dinamic url specifing file
                Dim StartIndex As Integer = sUrl.LastIndexOf("/") + 1
                Return sUrl.Substring(StartIndex, sUrl.Length - StartIndex).Replace("?", "")
            Else
                'This is the usual behaviour for static url specifing file in the returned header
                Filename = Regex.Match(ContentDisposition, "(?<=\bfilename=""?)[^""]+").ToString
                Return Filename
            End If
#End Region

        Catch ex As Exception
            ' Any failure falls back to the name part of a new temporary file's path, so a name is
            ' always returned.
            Return System.IO.Path.GetFileName(My.Computer.FileSystem.GetTempFileName)
        Finally
            ' Cleaning Stuffs
            If Not Response Is Nothing Then
                Response.Close()
                Response = Nothing
            End If
            If Not Request Is Nothing Then
                Request.Abort()
                Request = Nothing
            End If
        End Try
    End Function
    ''' <summary>
    ''' Progress is the percentage of the total, e.g. 5000 of 10000 gives 50; a zero _SourceSize
    ''' makes the conversion throw, which lands in the general catch and its message box, and
    ''' DoEvents is what lets the download thread's timer tick.
    ''' </summary>
    Private Sub UpdateStats()

        Try
            RaiseEvent Size(_SourceSize)
            RaiseEvent Received(_TargetSize)
            RaiseEvent Progress(CInt(_TargetSize * 100 / _SourceSize))
            'This is need to have a pretty ProgressBar
            'More friendly Would be to Call a Sub in a Form
            Windows.Forms.Application.DoEvents()
        Catch ex As ThreadAbortException
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub New()
        _SourceUrl = ""
        _DestFile = ""
        _UserName = ""
        _Password = ""
    End Sub
    Public Sub New(ByVal sUrl As String)
        _SourceUrl = sUrl
        _DestFile = ""
        _UserName = ""
        _Password = ""
    End Sub
    Public Sub New(ByVal sUrl As String, ByVal sDestFile As String)
        _SourceUrl = sUrl
        _DestFile = sDestFile
    End Sub

    Public Sub New(ByVal sUrl As String, ByVal sDestFile As String, ByVal sUser As String, ByVal sPassword As String)
        _SourceUrl = sUrl
        _DestFile = sDestFile
        _UserName = sUser
        _Password = sPassword
    End Sub
End Class
