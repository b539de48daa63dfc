' Stand-in for the online profile service that the profile synchronization wizard talks to over HTTP:
' a small server over a local folder. GET serves the folder's files (profiles/<user>/reg.html marks a
' registered user, and is an empty page for any other user; profiles/<user>_backup.zip is a stored
' backup); POST /receiver.php takes a multipart/form-data upload and keeps the file as
' profiles/<file name>. Listens on 127.0.0.1 only.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Namespace ProfileSync

    Public Class ProfileSyncServer
        Implements IDisposable

        Private ReadOnly root As String
        Private ReadOnly listener As New HttpListener()
        Private ReadOnly worker As Thread

        ''' <summary>Serves <paramref name="rootFolder"/> at http://127.0.0.1:<paramref name="port"/>.</summary>
        Public Sub New(ByVal rootFolder As String, ByVal port As Integer)
            root = rootFolder
            Me.Address = "http://127.0.0.1:" & port
            listener.Prefixes.Add(Me.Address & "/")
            listener.Start()
            worker = New Thread(AddressOf Serve) With {.IsBackground = True}
            worker.Start()
        End Sub

        ' Started on its own (ProfileSync.vbproj beside this file, see the README): serves the folder args(0)
        ' on 127.0.0.1, port args(1), until the process is stopped.
        Public Shared Sub Main(ByVal args As String())
            Using server As New ProfileSyncServer(Path.GetFullPath(args(0)), CInt(args(1)))
                Console.WriteLine(server.Address & " serves " & Path.GetFullPath(args(0)) & " (Ctrl+C stops it)")
                Thread.Sleep(Timeout.Infinite)
            End Using
        End Sub

        ''' <summary>The service address, without a trailing slash.</summary>
        Public ReadOnly Property Address As String

        Private Sub Serve()
            Do While listener.IsListening
                Dim context As HttpListenerContext
                Try
                    context = listener.GetContext()
                Catch ex As Exception
                    Exit Do
                End Try
                Try
                    Answer(context)
                Catch ex As Exception
                    context.Response.StatusCode = 500
                End Try
                context.Response.Close()
            Loop
        End Sub

        Private Sub Answer(ByVal context As HttpListenerContext)
            Dim request = context.Request
            Dim relative = Uri.UnescapeDataString(request.Url.AbsolutePath).TrimStart("/"c)
            If request.HttpMethod = "POST" AndAlso relative = "receiver.php" Then
                Dim body As Byte()
                Using ms As New MemoryStream()
                    request.InputStream.CopyTo(ms)
                    body = ms.ToArray()
                End Using
                Dim name As String = Nothing
                Dim data As Byte() = ReadUpload(body, request.ContentType, name)
                If data Is Nothing Then
                    context.Response.StatusCode = 400
                    Return
                End If
                Directory.CreateDirectory(Path.Combine(root, "profiles"))
                IO.File.WriteAllBytes(Path.Combine(root, "profiles", name), data)
                Reply(context, Encoding.ASCII.GetBytes("OK"))
                Return
            End If
            Dim target = Path.GetFullPath(Path.Combine(root, relative))
            If request.HttpMethod = "GET" AndAlso target.StartsWith(Path.GetFullPath(root)) AndAlso IO.File.Exists(target) Then
                Reply(context, IO.File.ReadAllBytes(target))
            ElseIf request.HttpMethod = "GET" AndAlso relative.StartsWith("profiles/") AndAlso relative.EndsWith("/reg.html") Then
                ' A user the service does not know: an empty page, which the wizard reads as "no such user".
                Reply(context, New Byte() {})
            Else
                context.Response.StatusCode = 404
            End If
        End Sub

        Private Shared Sub Reply(ByVal context As HttpListenerContext, ByVal data As Byte())
            context.Response.ContentLength64 = data.Length
            context.Response.OutputStream.Write(data, 0, data.Length)
        End Sub

        ' The first file part of a multipart/form-data body: its bytes and its file name (without folders).
        Private Shared Function ReadUpload(ByVal body As Byte(), ByVal contentType As String, ByRef name As String) As Byte()
            Dim at = If(contentType, "").IndexOf("boundary=", StringComparison.OrdinalIgnoreCase)
            If at < 0 Then Return Nothing
            Dim boundary = Encoding.ASCII.GetBytes("--" & contentType.Substring(at + 9).Trim(""""c))
            Dim text = Encoding.GetEncoding(28591).GetString(body)
            Dim b = Encoding.GetEncoding(28591).GetString(boundary)
            Dim partStart = text.IndexOf(b)
            Do While partStart >= 0
                Dim headerEnd = text.IndexOf(vbCrLf & vbCrLf, partStart)
                If headerEnd < 0 Then Return Nothing
                Dim headers = text.Substring(partStart, headerEnd - partStart)
                Dim nextPart = text.IndexOf(vbCrLf & b, headerEnd)
                If nextPart < 0 Then Return Nothing
                Dim f = headers.IndexOf("filename=""", StringComparison.OrdinalIgnoreCase)
                If f >= 0 Then
                    Dim full = headers.Substring(f + 10, headers.IndexOf(""""c, f + 10) - f - 10)
                    name = Path.GetFileName(full.Replace("\"c, "/"c))
                    Dim data(nextPart - headerEnd - 4 - 1) As Byte
                    Array.Copy(body, headerEnd + 4, data, 0, data.Length)
                    Return data
                End If
                partStart = nextPart + 2
            Loop
            Return Nothing
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Close()
        End Sub
    End Class

End Namespace
