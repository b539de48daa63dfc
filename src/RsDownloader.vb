' Runs a free download from a rapidshare link as a chain of asynchronous WebClient callbacks and
' WinForms timers, reporting each stage through events. Start checks the link and posts the file's
' path to the host, and DownloadCompleted reads the returned page. That page either yields an
' error status, or it yields the size, a wait in seconds and a form action, and the countdown
' starts. GetDirectLink also loads the captcha picture, and the caller must put the typed text in
' Code before the countdown ends. Download then posts that text through the same RsWebClient that
' Post created, and UploadDataCompleted writes the returned bytes to FileName. StopX works through
' that shared client too.
Imports System.Windows.Forms
Imports System.Net
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Text

Public Class RsDownloader


    Dim thrDownload As Threading.Thread
    ''' <summary>
    ''' Values raised through the Status event. The aliases share stored numbers with the long
    ''' names, so neither Select Case nor ToString can tell an alias from its original.
    ''' </summary>
    Public Enum _Status
        Per_Day_Limit_Exceeded_for_This_IP
        Download_Limit_Exceeded_for_This_IP
        IP_already_downloading_a_file
        Too_many_users_Try_Again
        Bad_Request_Proxy_Not_Supported
        PlanetLab_CoDeen_Proxy_RapidShare_Not_Supported
        FileDeletedFromRS
        Download_Server_unavailable
        Download_Completed
        Fetching
        Downloading
        SavingFile
        Paused
        Ready
        Waiting
        ChangeProxy
        Stopped
        Cancelled
        ConexError
        ' The names RapidShareItem and RapidVideo use, with the same stored numbers.
        Completed = Download_Completed
        DeletedFromRS = FileDeletedFromRS
        LimitExceed = Download_Limit_Exceeded_for_This_IP
        ProxyNotSupported = Bad_Request_Proxy_Not_Supported
        ServerUnavailable = Download_Server_unavailable
        IpAlreadyDownloading = IP_already_downloading_a_file
        ReachedPerDayLimit = Per_Day_Limit_Exceeded_for_This_IP
        TooManyUsers = Too_many_users_Try_Again
        ErrorChangeProxy = ChangeProxy
        NotFound = ConexError
        [Error] = ConexError
    End Enum

    ''' <summary>
    ''' Must be set before Start. Go splits it into host and path segments.
    ''' </summary>
    Public Url As String
    ''' <summary>
    ''' Form action taken from the page by GetDirectLink. Download posts the captcha text to it.
    ''' </summary>
    Private DirectLink As String
    ''' <summary>
    ''' Last path segment of Url, with any trailing ".html" removed.
    ''' </summary>
    Private FileLink As String
    Private _FileName As String
    ''' <summary>
    ''' Post replaces this with a new client on every call, so StopX and UploadData always act on
    ''' the most recent one.
    ''' </summary>
    Public RsWebClient As New WebClient
    Private _Size As String = ""
    Private _TimeToWait As Integer = 0
    Private _PicCode As Image
    Private _proxy As String = ""
    Private _proxyport As Integer = 0
    Private _code As String = ""
    Private _UseProxy As Boolean
    ''' <summary>
    ''' Latest BytesReceived from DownloadProgress. SpeedTimer_Tick subtracts the previous tick's
    ''' value from it.
    ''' </summary>
    Private _lBytes As Int64
    ''' <summary>
    ''' Countdown timer. Each one-second tick lowers TimeToWait, and the tick that finds it at zero
    ''' starts the download.
    ''' </summary>
    Private WithEvents Timer1 As New Timer
    Private WithEvents SpeedTimer As New Timer
    Public Event Status(ByVal status As _Status)
    Public Event ProgressChanged(ByVal Progress As Integer)
    Public Event eFileName(ByVal Name As String)
    Public Event eSize(ByVal sKB As String)
    Public Event eReceived(ByVal Received As String)
    Public Event eWait(ByVal Wait As Integer)
    Public Event Speed(ByVal iBytes As Int64)
    Public Event eImageCode(ByVal Img As Image)
    Public Property Size() As String
        Get
            Return _Size
        End Get
        Set(ByVal value As String)
            _Size = value
        End Set
    End Property
    Public Property TimeToWait() As Integer
        Get
            Return _TimeToWait
        End Get
        Set(ByVal value As Integer)
            _TimeToWait = value
        End Set
    End Property
    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property
    Public Property PicCode() As Image
        Get
            Return _PicCode
        End Get
        Set(ByVal value As Image)
            _PicCode = value
        End Set
    End Property
    Public Property Proxy() As String
        Get
            Return _proxy
        End Get
        Set(ByVal value As String)
            _proxy = value
        End Set
    End Property
    Public Property ProxyPort() As Integer
        Get
            Return _proxyport
        End Get
        Set(ByVal value As Integer)
            _proxyport = value
        End Set
    End Property
    Public Property UseProxy() As Boolean
        Get
            Return _UseProxy
        End Get
        Set(ByVal value As Boolean)
            _UseProxy = value
        End Set
    End Property
    ''' <summary>
    ''' Captcha text typed by the user. Download only posts when it is non-empty, and otherwise
    ''' starts over with Go.
    ''' </summary>
    Public Property Code() As String
        Get
            Return _code
        End Get
        Set(ByVal value As String)
            _code = value
        End Set
    End Property

    ''' <summary>
    ''' Posts a form to strURL on a fresh client, so progress and completion go to DownloadProgress
    ''' and DownloadCompleted. The proxy applies only when Proxy is non-empty and UseProxy is True.
    ''' A WebException raised while starting is written to the console, and any other exception
    ''' reaches the caller.
    ''' </summary>
    Public Sub Post(ByVal strURL As String, ByVal sURI As String, ByVal captcha As String)
        Dim uri As System.Uri
        Dim WP As System.Net.WebProxy

        Try

            RsWebClient = New System.Net.WebClient()
            AddHandler RsWebClient.UploadProgressChanged, AddressOf DownloadProgress
            AddHandler RsWebClient.UploadStringCompleted, AddressOf DownloadCompleted

            uri = New System.Uri(strURL)

            If Proxy <> String.Empty AndAlso _UseProxy Then

                WP = New System.Net.WebProxy(Proxy, ProxyPort)
                RsWebClient.Proxy = WP

            End If
            If sURI.Length > 0 Then
                RsWebClient.UploadStringAsync(uri, "uri=" & sURI.ToString & "&dl.start=Free")
            End If

            If captcha.Length > 0 Then
                RsWebClient.UploadStringAsync(uri, "mirror=on&captcha=" & captcha & "&actionstring=Download+from+Mirror+Berlin")
            End If

        Catch wex As WebException

            System.Console.WriteLine(wex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' For ".../files/123/a.zip.html" Path.GetFileName gives "a.zip.html", and the ".html" suffix
    ''' is cut to return "a.zip".
    ''' </summary>
    Public Shared Function GetFilename(ByVal sUrl As String) As String
        Dim sName As String
        sName = Path.GetFileName(sUrl)
        If sName.EndsWith(".html") Then
            Return sName.Substring(0, sName.Length - 5)
        Else
            Return sName
        End If

    End Function

    ''' <summary>
    ''' InStr with CompareMethod.Text matches case-insensitively. The host must be followed by a
    ''' slash, so "rapidshare.com" alone returns False.
    ''' </summary>
    Public Shared Function IsRapidshareLink(ByVal Url As String) As Boolean
        Dim iPos As Int16

        If Url.ToLower.Contains("rapidshare.com") Then
            iPos = InStr(1, Url, "RAPIDSHARE.COM/", CompareMethod.Text)
        Else
            iPos = InStr(1, Url, "RAPIDSHARE.DE/", CompareMethod.Text)
        End If
        If iPos <= 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Public Sub Start()
        Go()
    End Sub
    Private Sub Go()
        If IsRapidshareLink(Url) = False Then
            MsgBox("Is Not a Rapidshare link!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim topLevelDomain As String = String.Empty

        If Url.ToLower.Contains("rapidshare.com") Then
            topLevelDomain = "com"
        Else
            topLevelDomain = "de"
        End If


        Dim sUrls() As String
        sUrls = Split(Url, "/")
        If Not Url.Contains("://") Then sUrls = Split("http://" & Url, "/")
        Dim sURI As String


        sURI = "/" & sUrls(3) & "/" & sUrls(4) & "/" & sUrls(5)

        FileLink = sUrls(5)
        If FileLink.EndsWith(".html") Then
            FileLink = FileLink.Substring(0, FileLink.Length - 5)
        End If

        RaiseEvent Status(_Status.Fetching)
        Post("http://rapidshare." & topLevelDomain & "/", sURI, "")
    End Sub

    ''' <summary>
    ''' Reached from Timer1_Tick when the countdown ends.
    ''' </summary>
    Private Sub Download()
        If Code <> String.Empty Then
            RaiseEvent Status(_Status.Downloading)
            RaiseEvent ProgressChanged(0)
            UploadData(DirectLink, "mirror=on&captcha=" & Code & "&actionstring=Download+from+Mirror+Berlin")
        Else
            Go()
        End If
    End Sub

    ''' <summary>
    ''' Cancelling makes DownloadCompleted see e.Cancelled and raise Paused. During the file
    ''' transfer, UploadDataCompleted reports ConexError instead.
    ''' </summary>
    Sub StopX()
        Try
            Timer1.Stop()
            RsWebClient.CancelAsync()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
  

    Public Function LoadWebImage(ByVal ImageURL As String) As Image
        Dim wClient As WebClient
        Dim imageStream As MemoryStream
        Dim address As String = Trim(ImageURL)
        Try

            If Not (address.ToLower.StartsWith("https://") OrElse address.ToLower.StartsWith("http://")) Then
                address = "https://" + address
            End If
            wClient = New WebClient()
            imageStream = New MemoryStream(wClient.DownloadData(address))

            Return Drawing.Image.FromStream(imageStream)
        Catch ex As Exception
            Return My.Resources.stop1
        End Try

    End Function


    ''' <summary>
    ''' Three steps, each built on the one before. The text inside unescape('...') is
    ''' percent-decoded. The captcha img src is found in the decoded text, loaded and raised through
    ''' eImageCode. The action of the form named "dl" is returned. When a pattern does not match,
    ''' Value is an empty string, so the caller gets an empty link and the image falls back to
    ''' stop1.
    ''' </summary>
    Public Function GetDirectLink(ByVal strData As String) As String
        Dim pattern As String = String.Empty
        Dim patternTwo As String = String.Empty
        Dim str As String = String.Empty

        ''''Get unescape link
        pattern = "(?<=unescape\(').+?(?=')"
        Dim RE As New Regex(pattern)


        Try
            str = Regex.Match(strData, pattern).Value
        Catch ex As ArgumentException
            '' Syntax error in the regular expression
        End Try
        patternTwo = Unescape(str)
        '''''

        ''''Get Pic Code URl
        Try

            str = Regex.Match(patternTwo, "(?<=Please enter <img src="").+?(?="">)").Value
        Catch ex As ArgumentException
            ' Syntax error in the regular expression
        End Try

        PicCode = LoadWebImage(str)
        RaiseEvent eImageCode(PicCode)
        '''''''''''
        Return Regex.Match(patternTwo, "(?<=<form name=""dl"" action="").+?(?="" method)").Value

    End Function
    Private Sub ResetAll()

    End Sub

    ''' <summary>
    ''' A value of 3 raises eWait with 2, 1 and 0 on successive ticks. The fourth tick starts
    ''' Download and SpeedTimer, so a wait of n takes n+1 seconds.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If TimeToWait > 0 Then
            TimeToWait -= 1
            RaiseEvent eWait(TimeToWait)

        Else
            TimeToWait = 0
            Timer1.Enabled = False
            RaiseEvent Status(_Status.Downloading)
            Me.Download()
            SpeedTimer.Start()
        End If


    End Sub
    ''' <summary>
    ''' Each "%" is read with the next two characters as hex and converted with Chr. Every copy of
    ''' that three-character sequence in the whole string is replaced at once, so "a%20b" becomes "a
    ''' b". rLen keeps the original length, and the extra passes read empty strings from Mid. Bad
    ''' hex throws, which is swallowed, and Nothing is returned.
    ''' </summary>
    Public Function Unescape(ByVal Enc As String) As String
        '*****************************
        '**    Declare Variables    **
        '*****************************

        Dim rLen As Integer
        Dim rChr As Integer = 0
        Dim Indx As Integer
        Dim NewString As String = Nothing
        Dim lenstr As Integer = 0
        Dim anNum As Integer = 0
        Dim aNum As Integer = 0
        Dim v As Integer = 0
        Dim intLen As Integer = 0

        Try
            '*****************************
            '**    Begin Proc           **
            '*****************************
            anNum = -2
            v = 2
            rLen = Len(Enc)
            rChr = 1
            While rChr <= rLen
                If Not Mid(Enc, rChr, 1) = "%" Then
                Else
                    Enc = Replace(Enc, Mid(Enc, rChr, 3), Chr(Asc(Chr("&H" & Mid(Enc, rChr + 1, 2)))))
                End If
                v = 6
                rChr = rChr + 1
            End While
            v = 7
            NewString = Enc
            If aNum = 0 Then
                Return NewString
            Else
                Return NewString
            End If
        Catch ex As Exception
        End Try

        Return NewString
    End Function

    ''' <summary>
    ''' Reading e.Result throws when the transfer failed or was cancelled, which sends the flow to
    ''' ConexError and StopX. WriteAllBytes with append False overwrites any existing file at
    ''' FileName.
    ''' </summary>
    Private Sub UploadDataCompleted(ByVal sender As Object, ByVal e As System.Net.UploadDataCompletedEventArgs)

        Try
            RaiseEvent Status(_Status.SavingFile)
            Dim Bytes As Byte() = CType(e.Result(), Byte())
            My.Computer.FileSystem.WriteAllBytes(FileName, Bytes, False)
            SpeedTimer.Stop()
            RaiseEvent Status(_Status.Download_Completed)
        Catch ex As Exception

            RaiseEvent Status(_Status.ConexError)
            StopX()


        End Try

    End Sub

    ''' <summary>
    ''' The body is sent as UTF-8 form text. Completion arrives in UploadDataCompleted, and progress
    ''' arrives in DownloadProgress through the handler Post attached to this same client.
    ''' </summary>
    Public Sub UploadData(ByVal address As String, ByVal PostData As String)
        Try
            Dim requestBody As Byte() = System.Text.Encoding.UTF8.GetBytes(PostData)
            AddHandler RsWebClient.UploadDataCompleted, AddressOf UploadDataCompleted
            Dim u As Uri = New Uri(address)
            RsWebClient.UploadDataAsync(u, "POST", requestBody)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Greedy match from "wait " to the last " minutes" on the line. The string is converted
    ''' implicitly when assigned to TimeToWait, so a non-numeric match throws into
    ''' DownloadCompleted's catch.
    ''' </summary>
    Function GetMins(ByVal html As String) As String

        Return Regex.Match(html, "(?<=wait\s).*(?=\sminutes)").ToString

    End Function
    ''' <summary>
    ''' Matches from the first "(" that has "KB" after it on the same line. "(2048 KB" gives 2048 *
    ''' 1024 = 2097152, returned as the string "2097152".
    ''' </summary>
    Function GetFileSize(ByVal Html As String) As String
        Return CDbl(Regex.Match(Html, "\(.*?KB").ToString.Replace("(", "").Replace("KB", "")) * 1024

    End Function

    ''' <summary>
    ''' The lookahead's "()" is an empty group, so the match ends before "; fc". "var c = 45; fc()"
    ''' yields 45. A value beyond the Short range throws OverflowException.
    ''' </summary>
    Function GetCounter(ByVal Html As String) As Short
        Return CShort(Regex.Match(Html, "(?<=var\sc\s=\s).*(?=;\sfc())").ToString.Replace("(", ""))
    End Function
    ' Occurs when an asynchronous file download operation completes.
    Public Sub DownloadCompleted(ByVal sender As Object, ByVal e As System.Net.UploadStringCompletedEventArgs)
        ' The first phrase found decides the status, so the order of these checks matters. A page
        ' containing both "Too many users" and "delete" reports Too_many_users_Try_Again. Only the
        ' last three checks lowercase the page first. A page matching none is parsed for size and
        ' counter, a counter of zero or less becomes 15 seconds, and then the countdown starts.
        Dim str As String
        Dim iPos As Integer
        Try

            'everything is ok so resume operations
            str = e.Result.ToString()
            iPos = 0
            iPos = InStr(1, str, "is not allowed to use the free-service anymore today")
            'Per Day Limit Exceeded for This IP
            If iPos > 0 Then
                Me.Size = GetFileSize(str)
                Me.TimeToWait = GetMins(str)
                RaiseEvent Status(_Status.Per_Day_Limit_Exceeded_for_This_IP)
                RaiseEvent eSize(Size)
                ResetAll()
            Else
                iPos = 0
                iPos = InStr(1, str, "Want to download more")
                'Download Limit Exceeded for This IP
                If iPos > 0 Then
                    TimeToWait = GetMins(str)
                    Size = GetFileSize(str)
                    RaiseEvent Status(_Status.Download_Limit_Exceeded_for_This_IP)
                    RaiseEvent eSize(Size)
                    ResetAll()
                Else
                    iPos = 0
                    iPos = InStr(1, str, "already downloading a file")
                    'IP already downloading a file...
                    If iPos > 0 Then

                        RaiseEvent Status(_Status.IP_already_downloading_a_file)
                        ResetAll()
                    Else
                        iPos = 0
                        iPos = InStr(1, str, "Too many users")
                        'Too many users...
                        If iPos > 0 Then
                            RaiseEvent Status(_Status.Too_many_users_Try_Again)
                            ResetAll()
                        Else
                            iPos = 0
                            iPos = InStr(1, str, "Bad Request")
                            'Bad Request
                            If iPos > 0 Then
                                RaiseEvent Status(_Status.Bad_Request_Proxy_Not_Supported)
                                ResetAll()
                            Else
                                iPos = 0
                                iPos = InStr(1, str, "CDN Network")
                                'CDN Network
                                If iPos > 0 Then
                                    RaiseEvent Status(_Status.PlanetLab_CoDeen_Proxy_RapidShare_Not_Supported)
                                    ResetAll()

                                Else
                                    'DELETE FILE FROM RAPIDSHARE
                                    iPos = 0
                                    iPos = InStr(1, LCase(str), "delete")
                                    If iPos > 0 Then
                                        RaiseEvent Status(_Status.FileDeletedFromRS)
                                        ResetAll()
                                    Else
                                        '''Remove
                                        iPos = 0
                                        iPos = InStr(1, LCase(str), "remove")
                                        If iPos > 0 Then
                                            RaiseEvent Status(_Status.FileDeletedFromRS)
                                            ResetAll()

                                        Else
                                            iPos = 0
                                            iPos = InStr(1, LCase(str), "download-server")
                                            If iPos > 0 Then
                                                RaiseEvent Status(_Status.Download_Server_unavailable)
                                                ResetAll()

                                            Else
                                                Me.Size = GetFileSize(str)
                                                RaiseEvent eSize(Size)
                                                Me.TimeToWait = GetCounter(str)
                                                If TimeToWait <= 0 Then
                                                    TimeToWait = 15
                                                End If
                                                RaiseEvent Status(_Status.Waiting)
                                                Timer1.Enabled = True
                                                DirectLink = GetDirectLink(str)

                                            End If


                                        End If
                                    End If



                                End If
                            End If


                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            ' Reading e.Result on a failed or cancelled request throws, so every failure lands
            ' here. Cancellation is checked first and reported as Paused before the exception text
            ' is matched.
            If e.Cancelled Then

                RaiseEvent Status(_Status.Paused)
                Return
            End If

            If ex.ToString.Contains("(403)") Then
                RaiseEvent Status(_Status.ChangeProxy)
            ElseIf ex.ToString.Contains("(404)") Then
                RaiseEvent Status(_Status.ChangeProxy)
            ElseIf ex.ToString.Contains("(417)") Then
                RaiseEvent Status(_Status.ChangeProxy)
            ElseIf ex.ToString.ToLower.Contains("operation has been cancelled") Then
                RaiseEvent Status(_Status.Stopped)
            ElseIf ex.ToString.ToLower.Contains("the request was aborted") Then
                RaiseEvent Status(_Status.Cancelled)
            Else
                MsgBox(ex.ToString)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' UserState must be an AutoResetEvent, or the cast throws before the Try. Finally sets it even
    ''' when decoding fails, so a thread waiting on it is released.
    ''' </summary>
    Private Shared Sub DownloadDataCallback(ByVal sender As Object, ByVal e As DownloadDataCompletedEventArgs)
        ' The AutoResetEvent passed as the userToken argument.
        Dim are As Threading.AutoResetEvent = CType(e.UserState, Threading.AutoResetEvent)

        Try
            ' If the request was not canceled and did not throw 
            ' an exception, display the resource.
            If Not (e.Cancelled) AndAlso (e.Error Is Nothing) Then

                Dim data As Byte() = CType(e.Result, Byte())
                Dim Download As String = Encoding.UTF8.GetString(data)
                Console.WriteLine(Download)

            End If
        Catch ex As Exception
            MsgBox(ex.ToString)

        Finally
            are.Set()

        End Try
    End Sub

    ''' <summary>
    ''' Same signature as UploadDataCompleted.
    ''' </summary>
    Delegate Sub UploadDataCompletedEventHandler(ByVal sender As Object, ByVal e As System.Net.UploadDataCompletedEventArgs)

    ''' <summary>
    ''' Dividing both counts by 1024 cancels out, so 512000 of 1024000 bytes gives 50. No percentage
    ''' is raised while the total is unknown, at zero or below.
    ''' </summary>
    Public Sub DownloadProgress(ByVal sender As Object, ByVal e As System.Net.UploadProgressChangedEventArgs)
        If e.TotalBytesToReceive > 0 Then RaiseEvent ProgressChanged(CInt(Math.Round((e.BytesReceived / 1024 * 100) / (e.TotalBytesToReceive / 1024))))
        _lBytes = e.BytesReceived
        RaiseEvent eReceived(e.BytesReceived)
    End Sub

    Private _lastReceived As Long = 0
    ''' <summary>
    ''' Both timers tick once a second, so the countdown counts seconds and Speed reports bytes per
    ''' second.
    ''' </summary>
    Public Sub New()
        Timer1.Interval = 1000
        SpeedTimer.Interval = 1000
    End Sub
    ''' <summary>
    ''' With _lBytes at 300000 and 200000 at the previous tick, Speed reports 100000.
    ''' </summary>
    Private Sub SpeedTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedTimer.Tick
        RaiseEvent Speed(CInt(_lBytes - _lastReceived))
        _lastReceived = _lBytes
    End Sub

End Class

Public Class YoutubeVideo

    ''' <summary>
    ''' Holds a video's Url, Title and Description.
    ''' </summary>
    Public Structure FileInfo
        Dim Url As String
        Dim Title As String
        Dim Description As String
    End Structure

End Class
