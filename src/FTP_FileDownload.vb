' Downloads one file over FTP in binary mode to a local path, on the caller's thread, writing each
' chunk as it arrives. The read loop adds every chunk to _SizeAcc and _TargetSize, and a
' once-a-second timer turns _SizeAcc into a Speed event and zeroes it. Received is raised before
' each read, and the loop pumps messages so that the UI and the timer can run. The public _Abort
' field ends the loop, and every route ends in the shared cleanup that raises DownloadCompleted.
Option Infer On
Imports System
Imports System.IO
Imports System.Net
Imports System.Threading
Public Class FTP_FileDownload
    Private _Source As String = ""
    Private _Target As String = ""
    Private _SourceSize As Long = 0
    Private _TargetSize As Long = 0
    ''' <summary>
    ''' This value is both the size asked for in each read and the buffer's upper bound, and VB
    ''' bounds are inclusive, so the buffer holds one byte more than any single read requests.
    ''' </summary>
    Private _Buffer_Size As Long = 1048576 '1Mb Buffer
    ''' <summary>
    ''' The read loop adds to this and Timer1_Tick turns it into a rate and zeroes it.
    ''' </summary>
    Private _SizeAcc As Long = 0 'Size Accumulator
    Private _RetryCNT As Integer = 0
    Private _MaxRetry As Integer = 5 'five reties
    Public _Abort As Boolean = False
    Private ReturnValue As Boolean = False
    Private _Error As Boolean = False
    Private _UserName As String = ""
    Private _Password As String = ""
    Private _Time_After As Date
    Private _time_before As Date

    Public Event DownloadCompleted(ByVal bSuccess As Boolean)
    Public Event Speed(ByVal sKb As Integer)
    Public Event Received(ByVal iBytes As Long)


    ''' <summary>
    ''' Gives KB/s from the bytes counted since the previous tick, e.g. 204800 bytes over 1.0 s
    ''' gives 200; if the division or conversion throws, Speed(0) is sent, and either way the window
    ''' restarts here.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            _Time_After = Now
            Dim puretime As TimeSpan = _Time_After.Subtract(_time_before)
            RaiseEvent Speed(CInt((_SizeAcc / 1024) / (puretime.TotalSeconds)))
        Catch ex As Exception
            RaiseEvent Speed(0)
        End Try
        _time_before = Now
        _SizeAcc = 0
    End Sub

    Public Sub Download()


        'Declares
        Dim Request As FtpWebRequest = Nothing
        Dim Response As FtpWebResponse = Nothing
        Dim fs As FileStream = Nothing
        Dim ResStream As Stream = Nothing
        Dim timer As Windows.Forms.Timer = Nothing
        ReturnValue = False
        _TargetSize = 0
        Try
            'basic checking
            If _Source.Length = 0 Or _Target.Length = 0 Then
                GoTo Close_all
            End If

            Request = DirectCast(WebRequest.Create(_Source), FtpWebRequest)
            Request.Timeout = 30000

            'Checking for existing target
            If File.Exists(_Target) Then
                ' A read-only target ends the call before any transfer; any other existing file is
                ' truncated by File.Create below, so FTP mode never resumes.
                If (File.GetAttributes(_Target) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    GoTo Close_all
                End If
            End If

            ' Preparing Authentification

            If _UserName.Length > 0 Then
                Dim Credential As New NetworkCredential(_UserName, _Password)
                Request.Credentials = Credential
            End If
            'Preparing Stufss
            Request.KeepAlive = False
            Request.UseBinary = True
            Request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

            Response = DirectCast(Request.GetResponse, FtpWebResponse)
            ' Preparing SourceSize
            _SourceSize = 0
            ResStream = Response.GetResponseStream
            'Opening Destination File
            fs = File.Create(_Target)
            Dim bytesRead As Long = _Buffer_Size
            Dim readBuffer As Byte() = New Byte(CInt(_Buffer_Size)) {}
            ' A Forms timer's Tick comes through this thread's message queue, so it can only fire
            ' while Update_screen calls DoEvents between reads.
            timer = New Windows.Forms.Timer
            AddHandler timer.Tick, AddressOf Timer1_Tick
            timer.Interval = 1000
            _time_before = Now
            timer.Enabled = True
            Do While True

                Update_screen()
                ' A read of 0 bytes marks the end of the stream and ends the loop; this mode has
                ' no size check or retry.
                bytesRead = ResStream.Read(readBuffer, 0, CInt(bytesRead))
                _SizeAcc += bytesRead
                _TargetSize += bytesRead
                If bytesRead > 0 Then
                    fs.Write(readBuffer, 0, CInt(bytesRead))
                    bytesRead = _Buffer_Size
                    _RetryCNT = 0 'reset retry count
                Else
                    'network end 
                    Exit Do

                End If
                If _Abort Then
                    ReturnValue = False
                    GoTo Close_all
                End If
            Loop
            ReturnValue = True
        Catch ex As Exception
            _Error = True
        End Try


' Normal completion, each early GoTo and each caught error all reach this point, so the streams
' are closed and the events are raised once per call.
Close_all:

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
        RaiseEvent Speed(0)
        'Sending Back the value
        RaiseEvent DownloadCompleted(ReturnValue)


    End Sub

    Private Sub Update_screen()

        Try

            RaiseEvent Received(_TargetSize)
            'This is need to have a pretty ProgressBar
            'More friendly Would be to Call a Sub in a Form
        Catch ex As Exception
        End Try
        Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub New()
        _Source = ""
        _Target = ""
        _UserName = ""
        _Password = ""
    End Sub

End Class
