' Downloads one FTP file to a local path, driven by a single DataGridView row and reporting
' progress back into it. The constructor reads the source, target and credentials from the row.
' Start_Download then streams the file in 1 MiB chunks and calls Update_screen on each pass; that
' call pumps the message loop so a one-second timer can post the transfer rate. A "Pause" value in
' the row, or setting Loc_Abort, stops the loop. Every exit goes through the Jump1 cleanup, which
' closes resources, writes a final status and raises CB_DownloadFinish.
Imports System.Net
Imports System.IO

Public Class FTP_Download

    Dim Loc_Source As String = ""
    Dim Loc_Target As String = ""
    Dim Loc_SourceSize As Long = 0
    Dim Loc_TargetSize As Long = 0
    ''' <summary>
    ''' Chunk size requested on each read: 1,048,576 bytes (1 MiB).
    ''' </summary>
    Dim Loc_Buffer_Size As Long = 1048576
    ''' <summary>
    ''' Bytes read since the last timer tick; Timer1_Tick divides it by the elapsed seconds and then
    ''' zeroes it, so the rate covers only the latest interval.
    ''' </summary>
    Dim Loc_SizeAcc As Long = 0
    Dim Loc_RetryCNT As Integer = 0
    Dim Loc_MaxRetry As Integer = 5
    ''' <summary>
    ''' Public so the owner can stop a running download; the loop checks it after each chunk has
    ''' been written.
    ''' </summary>
    Public Loc_Abort As Boolean = False
    Dim ReturnValue As Boolean = False
    Dim Loc_Row As System.Windows.Forms.DataGridViewRow = Nothing
    Dim Loc_Error As Boolean = False
    Dim Loc_UserName As String = ""
    Dim Loc_Password As String = ""
    Dim loc_Time_After As Date
    Dim loc_time_before As Date

    Public Event CB_DownloadFinish(ByVal arg_Success As Boolean, ByVal target As String)

    ''' <summary>
    ''' Rate is bytes since the previous tick / 1024 / elapsed seconds, e.g. 2,097,152 bytes over
    ''' 1.0 s shows "2048 kb". The start time and accumulator are reset after the Try, so the next
    ''' reading starts fresh even if this one failed.
    ''' </summary>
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
        Dim m_request As FtpWebRequest
        Dim m_response As FtpWebResponse = Nothing
        Dim m_stream As FileStream = Nothing
        Dim R_Stream As Stream = Nothing
        Dim Loc_Timer As Timer = Nothing

        Try
            Dim m_Proxy As WebProxy = New WebProxy
            m_Proxy.UseDefaultCredentials = True

            ' A blank source or target jumps straight to cleanup with neither ReturnValue nor
            ' Loc_Error set, so the row ends as "Download".
            If Loc_Source.Length = 0 Or Loc_Target.Length = 0 Then
                Write_Log("Source/Target Cannot be Blank", False)
                GoTo Jump1
            End If

            m_request = Nothing
            m_request = CType(FtpWebRequest.Create(Loc_Source), FtpWebRequest)
            m_request.Timeout = GLO_TIMEOUT
            m_request.Proxy = m_Proxy

            ' A read-only target would make File.Create fail later, so it is rejected before
            ' connecting.
            If IO.File.Exists(Loc_Target) Then
                If (File.GetAttributes(Loc_Target) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    Write_Log("Access Denied on " & Loc_Target, False)
                    GoTo Jump1
                End If
            End If

            If Loc_UserName.Length > 0 Then
                Dim m_Cred As New System.Net.NetworkCredential(Loc_UserName, Loc_Password)
                m_request.Credentials = m_Cred
            End If
            Write_Log("Connect to " & Loc_Source, False)
            m_request.KeepAlive = False
            m_request.UseBinary = True
            m_request.Method = "RETR"

            m_response = DirectCast(m_request.GetResponse(), FtpWebResponse)
            Write_Log("Get Response " & m_response.WelcomeMessage, False)

            Loc_SourceSize = 0
            R_Stream = m_response.GetResponseStream()
            Write_Log("Start Download...", False)
            ' File.Create truncates an existing target, so a paused FTP download restarts from
            ' zero on the next call.
            m_stream = File.Create(Loc_Target)

            Dim m_intcount As Long = Loc_Buffer_Size
            Dim m_buffer((Loc_Buffer_Size)) As Byte

            ' Ticks are handled on the UI thread only when Update_screen calls
            ' Application.DoEvents inside the loop.
            Loc_Timer = New Timer
            AddHandler Loc_Timer.Tick, AddressOf Timer1_Tick
            Loc_Timer.Interval = 1000
            loc_time_before = Now
            Loc_Timer.Enabled = True

            While (True)
                ' The row's column 8 serves as a pause request and is polled once per chunk.
                If Loc_Row.Cells(8).Value = "Pause" Then Loc_Abort = True

                Update_screen()
                ' Zero bytes means the server closed the data stream, which ends the loop; after
                ' each non-empty read, m_intcount is set back to the full buffer size.
                m_intcount = R_Stream.Read(m_buffer, 0, m_intcount)
                Loc_SizeAcc += m_intcount
                Loc_TargetSize += m_intcount

                If m_intcount > 0 Then
                    m_stream.Write(m_buffer, 0, m_intcount)
                    m_intcount = Loc_Buffer_Size
                    Loc_RetryCNT = 0
                Else
                    Exit While
                End If
                ' Checked after the write, so the chunk just read is saved before pausing.
                If Loc_Abort Then
                    Write_Log("Download paused " & Loc_Source, False)
                    ReturnValue = False
                    GoTo Jump1
                End If
            End While
            Write_Log("Download Finish " & Loc_Source, False)
            ReturnValue = True
        Catch ex As Exception
            Write_Log("Exception on Download " & Loc_Source & vbNewLine & ex.Message, False)
            Loc_Error = True
        End Try

' Reached by GoTo from validation or pause, or by falling out of the Try/Catch; it releases the
' timer, file, response stream, response and request in that order.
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

        ' Status priority is success "Done", then exception "Error"; otherwise "Download", which
        ' covers a pause and rejected input.
        If ReturnValue = True Then
            Loc_Row.Cells(5).Value = "Done"
        ElseIf Loc_Error = True Then
            Loc_Row.Cells(5).Value = "Error"
        Else
            Loc_Row.Cells(5).Value = "Download"
        End If
        Loc_Row.Cells(4).Value = "0 KB"

        ' Raised on every path; arg_Success is True only when the stream ended with no pause and
        ' no exception.
        RaiseEvent CB_DownloadFinish(ReturnValue, Loc_Target)
    End Sub

    ''' <summary>
    ''' RETR gives no total size here, so the total and percentage columns show "Unknown"; the
    ''' downloaded size uses 1,024,000 bytes per MB, e.g. 2,048,000 bytes shows "2.00 MB".
    ''' </summary>
    Private Sub Update_screen()
        Try
            Loc_Row.Cells(1).Value = "Unknown"
            Loc_Row.Cells(2).Value = Format(Loc_TargetSize / 1024000, "#,##0.00") & " MB"
            Loc_Row.Cells(3).Value = "Unknown"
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
