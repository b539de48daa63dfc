' Downloads one file over HTTP to a local path, resuming a partial target when the server honours
' a byte range, and reports progress into a DataGridView row and a side form. The constructor
' takes the source, target and credentials from the row. Start_Download shows the side form, sends
' the request, works out the total size and appends 1 MiB chunks, while Update_screen refreshes
' the row and pumps messages so the one-second timer can post the rate. A pause, an abort or
' repeated empty reads stop the loop. Every path ends in the Jump1 cleanup, which sets the status
' and raises CB_DownloadFinish.
Imports System.Net
Imports System.IO

Public Class HTTP_Download

    Dim Loc_Source As String = ""
    Dim Loc_Target As String = ""
    ''' <summary>
    ''' Expected full file size: the bytes already on disk plus the response's Content-Length.
    ''' </summary>
    Dim Loc_SourceSize As Long = 0
    ''' <summary>
    ''' Bytes present in the target, seeded from the existing file when resuming.
    ''' </summary>
    Dim Loc_TargetSize As Long = 0
    Dim Loc_Buffer_Size As Long = 1048576
    Dim Loc_SizeAcc As Long = 0
    Dim Loc_RetryCNT As Integer = 0
    ''' <summary>
    ''' Consecutive empty reads tolerated before the download is marked as an error.
    ''' </summary>
    Dim Loc_MaxRetry As Integer = 5
    Public Loc_Abort As Boolean = False
    Dim ReturnValue As Boolean = False
    Dim Loc_Row As System.Windows.Forms.DataGridViewRow = Nothing
    Dim Loc_Error As Boolean = False
    Dim Loc_UserName As String = ""
    Dim Loc_Password As String = ""
    Dim loc_Time_After As Date
    Dim loc_time_before As Date
    ''' <summary>
    ''' Makes sure this row is added to the side form's list only once per instance.
    ''' </summary>
    Dim Loc_Listed As Boolean = False

    Public Event CB_DownloadFinish(ByVal arg_Success As Boolean, ByVal target As String)

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            loc_Time_After = Now
            Dim m_TimeSpan As TimeSpan = loc_Time_After.Subtract(loc_time_before)

            Loc_Row.Cells(4).Value = Format(Loc_SizeAcc / 1024 / m_TimeSpan.TotalSeconds, "#######0") & " kb"
        Catch ex As Exception
            Loc_Row.Cells(4).Value = "0 kb"
        End Try
        loc_time_before = Now
        Loc_SizeAcc = 0
    End Sub

    Public Sub Start_Download()
        Dim m_request As HttpWebRequest = Nothing
        Dim m_response As HttpWebResponse = Nothing
        Dim m_stream As FileStream = Nothing
        Dim R_Stream As Stream = Nothing
        Dim Loc_Timer As Timer = Nothing

        ' Places the side form's default instance at the lower-right corner of the screen's
        ' working area, 20 pixels in from each edge.
        frmDownloadSide.Top = My.Computer.Screen.WorkingArea.Height - (frmDownloadSide.Height + 20)
        frmDownloadSide.Left = My.Computer.Screen.WorkingArea.Width - (frmDownloadSide.Width + 20)
        frmDownloadSide.Show()

        Try
            Dim m_Proxy As WebProxy = New WebProxy
            m_Proxy.UseDefaultCredentials = True

            If Loc_Source.Length = 0 Or Loc_Target.Length = 0 Then
                Write_Log("Source/Target Cannot be Blank", False)
                GoTo Jump1
            End If

            m_request = CType(WebRequest.Create(Loc_Source), HttpWebRequest)
            m_request.Timeout = GLO_TIMEOUT
            m_request.Proxy = m_Proxy

            If IO.File.Exists(Loc_Target) Then
                If (File.GetAttributes(Loc_Target) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    Write_Log("Access Denied on " & Loc_Target, False)
                    GoTo Jump1
                End If

                ' For a partial file of, say, 300,000 bytes, AddRange(300000) requests the bytes
                ' from offset 300,000 to the end.
                Dim m_TargetInfo As New FileInfo(Loc_Target)
                If m_TargetInfo.Length > 0 Then
                    Loc_TargetSize = m_TargetInfo.Length
                    m_request.AddRange(m_TargetInfo.Length)
                    Write_Log("Resume at " & m_TargetInfo.ToString, False)
                End If
            End If


            m_request.AllowAutoRedirect = True
            m_request.MaximumAutomaticRedirections = 3
            ' This property counts kilobytes, so response headers are limited to 4 KB.
            m_request.MaximumResponseHeadersLength = 4

            If Loc_UserName.Length > 0 Then
                Dim m_Cred As New System.Net.NetworkCredential(Loc_UserName, Loc_Password)
                m_Cred.Domain = m_request.RequestUri.Host.ToLower
                m_request.Credentials = m_Cred
            End If
            m_request.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR 1.0.3705;)"
            Write_Log("Connect to " & Loc_Source, False)
            m_response = DirectCast(m_request.GetResponse(), HttpWebResponse)
            Write_Log("Get Response " & m_response.Headers.ToString, False)
            ' When resuming, a response without Content-Range holds the whole file, so the partial
            ' file is dropped and the download starts over.
            If m_response.Headers.ToString.Contains("Content-Range") = False And Loc_TargetSize <> 0 Then
                Loc_TargetSize = 0
                File.Delete(Loc_Target)
            End If

            ' Example: 300,000 bytes on disk and a Content-Length of 700,000 give Loc_SourceSize
            ' 1,000,000. Without this header, GetValues returns Nothing, the indexing throws, and
            ' the download ends as "Error".
            Dim m_SourceInfo() As String = m_response.Headers.GetValues("Content-Length")
            Loc_SourceSize = Loc_TargetSize + CDbl(m_SourceInfo(0))

            R_Stream = m_response.GetResponseStream()
            Write_Log("Start Download...", False)
            ' After the delete above, the target no longer exists and is created fresh; otherwise
            ' the new bytes are appended after the partial content.
            If IO.File.Exists(Loc_Target) = False Then
                m_stream = File.Create(Loc_Target)
            Else
                m_stream = File.Open(Loc_Target, FileMode.Append)
            End If


            Dim m_intcount As Long = Loc_Buffer_Size
            Dim m_buffer((Loc_Buffer_Size)) As Byte

            Loc_Timer = New Timer
            AddHandler Loc_Timer.Tick, AddressOf Timer1_Tick
            Loc_Timer.Interval = 1000
            loc_time_before = Now
            Loc_Timer.Enabled = True

            While (True)
                If Loc_Row.Cells(8).Value = "Pause" Then Loc_Abort = True

                Update_screen()
                ' The read returns at most m_intcount bytes; the count is set back to the full
                ' buffer size after each non-empty read.
                m_intcount = R_Stream.Read(m_buffer, 0, m_intcount)
                Loc_SizeAcc += m_intcount
                Loc_TargetSize += m_intcount

                If m_intcount > 0 Then
                    m_stream.Write(m_buffer, 0, m_intcount)
                    m_intcount = Loc_Buffer_Size
                    Loc_RetryCNT = 0
                Else
                    ' Zero bytes once the expected size is reached is a normal finish. Zero bytes
                    ' short of it counts as a retry; the sixth in a row (Loc_MaxRetry is 5) sets
                    ' both abort and error. Any non-empty read resets the count.
                    If Loc_TargetSize >= Loc_SourceSize Then
                        Exit While
                    End If
                    Loc_RetryCNT += 1
                    If Loc_RetryCNT > Loc_MaxRetry Then
                        Loc_Abort = True
                        Loc_Error = True
                    End If
                End If
                ' A paused partial file stays on disk, so the next Start_Download resumes it
                ' through the Range request.
                If Loc_Abort Then
                    Write_Log("Download Paused " & Loc_Source, False)
                    ReturnValue = False
                    GoTo Jump1
                End If
            End While
            Write_Log("Finished Downloading " & Loc_Source, False)
            ReturnValue = True
        Catch ex As Exception
            Write_Log("Exception on Download " & Loc_Source & vbNewLine & ex.Message, False)
            Loc_Error = True
        End Try

' Reached by GoTo from validation, pause or the retry limit, or by falling out of the Try/Catch;
' it releases the timer, file, response stream, response and request in that order.
Jump1:
        If Not Loc_Timer Is Nothing Then
            Loc_Timer.Enabled = False
            Loc_Timer = Nothing
        End If

        If Not m_stream Is Nothing Then
            m_stream.Close()
            m_stream = Nothing
        End If
        If Not R_Stream Is Nothing Then
            R_Stream.Close()
            R_Stream = Nothing
        End If
        If Not m_response Is Nothing Then
            m_response.Close()
            m_response = Nothing
        End If
        If Not m_request Is Nothing Then
            m_request.Abort()
            m_request = Nothing
        End If

        ' Status priority is success "Done", then exception or retry limit "Error"; otherwise
        ' "Download", which covers a pause and rejected input.
        If ReturnValue = True Then
            Loc_Row.Cells(5).Value = "Done"
        ElseIf Loc_Error = True Then
            Loc_Row.Cells(5).Value = "Error"
        Else
            Loc_Row.Cells(5).Value = "Download"
        End If
        Loc_Row.Cells(4).Value = "0 KB"
        RaiseEvent CB_DownloadFinish(ReturnValue, Loc_Target)
    End Sub

    Private Sub Update_screen()
        Try
            ' Example: 512,000 of 2,048,000 bytes shows "2.00 MB", "0.50 MB" and "25 %". Any
            ' exception here, including from the list add, is swallowed so the loop keeps going.
            Loc_Row.Cells(1).Value = Format(Loc_SourceSize / 1024000, "#,##0.00") & " MB"
            Loc_Row.Cells(2).Value = Format(Loc_TargetSize / 1024000, "#,##0.00") & " MB"
            Loc_Row.Cells(3).Value = Format(CDbl(Loc_TargetSize * 100) / Loc_SourceSize, "##0") & " %"
            If Not Loc_Listed Then
                frmDownloadSide.ListView1.Items.Add(Loc_Row.Cells(0).Value)
                Loc_Listed = True
            End If
        Catch ex As Exception
        End Try
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Appends to the shared GLO_MAINLOGS under a lock on this instance and to the row's log column
    ''' 9; On Error Resume Next silently skips a failed cell update.
    ''' </summary>
    Private Sub Write_Log(ByVal arg_Message As String, Optional ByVal arg_Prompt As Boolean = False)
        On Error Resume Next
        SyncLock Me
            GLO_MAINLOGS &= arg_Message & vbNewLine
        End SyncLock
        Loc_Row.Cells(9).Value &= arg_Message & vbNewLine
    End Sub

    ''' <summary>
    ''' Column map: 6 source URL, 7 target path, 10 user name, 11 password; an assignment that
    ''' raises an error is skipped, leaving that field at its initial value.
    ''' </summary>
    Public Sub New(ByRef arg_Row As DataGridViewRow)
        On Error Resume Next
        Loc_Row = arg_Row
        Loc_Source = Loc_Row.Cells(6).Value
        Loc_Target = Loc_Row.Cells(7).Value
        Loc_UserName = Loc_Row.Cells(10).Value
        Loc_Password = Loc_Row.Cells(11).Value
    End Sub

End Class
