Imports System.Net
Imports System.Windows.Forms
Imports Microsoft.Win32

' Updates, feedback, mail accounts, the about and help pages and the tray icon's menu, through
' the main window's default instance (the program's main form). The update server and the feedback mail
' server run here on 127.0.0.1; the settings UpdateServer and FeedbackMailServer/FeedbackMailPort point
' the code at them.
Public Class HelpAndTrayTests
    Implements IDisposable

    Private ReadOnly main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
    Private ReadOnly startup As String = Application.StartupPath
    Private ReadOnly versionFile As String = Path.Combine(Application.StartupPath, "version.txt")
    Private ReadOnly oldVersionFile As String = Path.Combine(Application.StartupPath, "version_old.txt")
    Private ReadOnly shippedVersion As String
    Private ReadOnly settings As Hydra.My.MySettings = Hydra.My.MySettings.Default
    Private ReadOnly updateServer As String = Hydra.My.MySettings.Default.UpdateServer
    Private ReadOnly mailServer As String = Hydra.My.MySettings.Default.FeedbackMailServer
    Private ReadOnly mailPort As Integer = Hydra.My.MySettings.Default.FeedbackMailPort

    ' The update server: version.txt and Updates/Update.zip under /HydraDownload/.
    Private ReadOnly http As New HttpListener
    Private ReadOnly httpBase As String
    Private serverVersion As String = "1050"
    Private package As Byte() = {}

    Public Sub New()
        Dim window As IntPtr = main.Handle
        shippedVersion = If(File.Exists(versionFile), File.ReadAllText(versionFile), Nothing)
        httpBase = "http://127.0.0.1:" & DownloadTests.FreePort() & "/"
        http.Prefixes.Add(httpBase)
        http.Start()
        http.BeginGetContext(AddressOf Serve, Nothing)
        settings.UpdateServer = httpBase & "HydraDownload"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        http.Close()
        ' The program's folder (the test host's) is left as it was.
        If shippedVersion Is Nothing Then File.Delete(versionFile) Else File.WriteAllText(versionFile, shippedVersion)
        File.Delete(oldVersionFile)
        settings.UpdateServer = updateServer
        settings.FeedbackMailServer = mailServer
        settings.FeedbackMailPort = mailPort
        If Not main.IsDisposed Then TabsTests.CloseTabs(main)
    End Sub

    Private Sub Serve(ByVal ar As IAsyncResult)
        Dim ctx As HttpListenerContext
        Try
            ctx = http.EndGetContext(ar)
            http.BeginGetContext(AddressOf Serve, Nothing)
        Catch
            Exit Sub
        End Try
        Dim body As Byte() = Nothing
        Select Case ctx.Request.Url.AbsolutePath
            Case "/HydraDownload/version.txt" : body = Text.Encoding.ASCII.GetBytes(serverVersion)
            Case "/HydraDownload/Updates/Update.zip" : body = package
        End Select
        If body Is Nothing Then ctx.Response.StatusCode = 404 Else ctx.Response.OutputStream.Write(body, 0, body.Length)
        ctx.Response.Close()
    End Sub

    ' A zip of (name, text) entries.
    Private Shared Function Zip(ByVal ParamArray entries As String()) As Byte()
        Using ms As New MemoryStream
            Using z As New Ionic.Zip.ZipFile
                For i As Integer = 0 To entries.Length - 1 Step 2
                    z.AddEntry(entries(i), entries(i + 1))
                Next
                z.Save(ms)
            End Using
            Return ms.ToArray()
        End Using
    End Function

    ' Clicks a ribbon item as its OnClick does.
    Private Sub ClickItem(ByVal name As String)
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim item = GetType(Hydra.HydraMain).GetProperty(name, flags).GetValue(main)
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("OnClick", flags).Invoke(item, New Object() {EventArgs.Empty})
    End Sub

    ' Runs action while a timer hands each open form to onForm and answers every one that has one of the
    ' given buttons; returns the title and message of each form answered.
    Private Shared Function Answering(ByVal buttons As String(), ByVal action As Action, Optional ByVal onForm As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim until As Date = Date.Now.AddSeconds(30)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' A test that goes wrong leaves no dialog open.
                                       If Date.Now > until Then
                                           If box.Modal Then box.Close()
                                           Continue For
                                       End If
                                       If onForm IsNot Nothing Then onForm(box)
                                       Dim b = box.Controls.OfType(Of Button)().FirstOrDefault(Function(x) buttons.Contains(x.Text))
                                       If b IsNot Nothing Then
                                           ' Mono's message box keeps its message in a field and paints it.
                                           Dim message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           seen.Add(box.Text & "|" & If(message Is Nothing, "", CStr(message.GetValue(box))))
                                           b.PerformClick()
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return seen
    End Function

    ' Clicks "Check for updates" and waits for unpacked: the package comes in the background, and its
    ' handler unpacks it, installs it and says so.
    Private Sub CheckForUpdates(ByVal unpacked As String)
        ClickItem("btnUpdateAplication")
        Dim until As Date = Date.Now.AddSeconds(20)
        Do Until File.Exists(unpacked) OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ' "Check for updates" finds a greater number on the server, asks, downloads Update.zip and puts
    ' its Hydra.exe in place of the program (kept as Hydra1.exe) and its folders beside it. The program's
    ' folder here is the test host's, so a stand-in Hydra.exe is put there for the test when it has none.
    <Fact>
    Public Sub CheckForUpdates_InstallsTheNewerVersionFromTheServer()
        Dim folder As String = "upd-" & Guid.NewGuid().ToString("N")
        Dim exe As String = Path.Combine(startup, "Hydra.exe")
        Dim kept As String = Path.Combine(startup, "Hydra1.exe")
        Dim ownExe As Boolean = Not File.Exists(exe)
        If ownExe Then File.WriteAllText(exe, "the old program")
        Dim temp As String = Path.Combine(startup, "Temp")
        Dim hadTemp As Boolean = Directory.Exists(temp)
        File.WriteAllText(versionFile, "1050")
        serverVersion = "1051"
        Try
            ' A package without Hydra.exe leaves the program where it is.
            package = Zip(folder & "/note.txt", "new helper")
            Answering({"Yes"}, Sub() CheckForUpdates(Path.Combine(temp, folder, "note.txt")))
            Assert.True(File.Exists(exe))
            Assert.False(File.Exists(kept))
            ' A package that is no archive is not installed, and the user is told.
            File.WriteAllText(versionFile, "1050")
            package = Text.Encoding.ASCII.GetBytes("no archive")
            Dim failed = Answering({"Yes", "OK"}, Sub() CheckForUpdates(Path.Combine(temp, "Update.zip")))
            Assert.Equal(2, failed.Count)
            Assert.StartsWith("Hydra Update|", failed(1))
            Assert.False(File.Exists(kept))
            File.WriteAllText(versionFile, "1050")
            package = Zip("Hydra.exe", "the new program", folder & "/note.txt", "new helper")
            Dim seen = Answering({"Yes", "OK"}, Sub() CheckForUpdates(Path.Combine(startup, folder, "note.txt")))
            Assert.Equal({"Hydra Update|" & main.msgPerformUpdate.Text, "Hydra browser|" & main.msgUpdateComplete.Text}, seen)
            Assert.Equal("the new program", File.ReadAllText(exe))
            Assert.True(File.Exists(kept))
            If ownExe Then Assert.Equal("the old program", File.ReadAllText(kept))
            Assert.Equal("1051", File.ReadAllText(versionFile))
            Assert.Equal("new helper", File.ReadAllText(Path.Combine(startup, folder, "note.txt")))
        Finally
            If File.Exists(kept) Then
                File.Delete(exe)
                File.Move(kept, exe)
            End If
            If ownExe Then File.Delete(exe)
            If Directory.Exists(Path.Combine(startup, folder)) Then Directory.Delete(Path.Combine(startup, folder), True)
            For Each left As String In {Path.Combine(temp, "Hydra.exe"), Path.Combine(temp, "Update.zip"), Path.Combine(startup, "Update.zip")}
                File.Delete(left)
            Next
            If Directory.Exists(Path.Combine(temp, folder)) Then Directory.Delete(Path.Combine(temp, folder), True)
            If hadTemp Then Directory.CreateDirectory(temp) Else If Directory.Exists(temp) Then Directory.Delete(temp)
        End Try
    End Sub

    ' Update check rules: only a number greater than the local one asks (equal or older: no question, the server's
    ' file is kept as version.txt); with no local file the old number is taken as 0 and 1050 written; "No"
    ' puts the local file back; a server that does not answer ends the check with no message.
    <Fact>
    Public Sub CheckForUpdates_AsksOnlyForAGreaterNumberAndStopsSilentlyWithoutServer()
        File.WriteAllText(versionFile, "1050")
        serverVersion = "1050"
        Assert.Empty(Answering({"No"}, Sub() main.CheckForNewVersion()))
        Assert.Equal("1050", File.ReadAllText(versionFile))

        serverVersion = "1049"
        Assert.Empty(Answering({"No"}, Sub() main.CheckForNewVersion()))
        Assert.Equal("1049", File.ReadAllText(versionFile))
        Assert.Equal("1050", File.ReadAllText(oldVersionFile))

        File.Delete(versionFile)
        File.Delete(oldVersionFile)
        serverVersion = "2"
        Assert.Equal({"Hydra Update|" & main.msgPerformUpdate.Text}, Answering({"No"}, Sub() main.CheckForNewVersion()))
        Assert.Equal("1050", File.ReadAllText(versionFile))
        Assert.False(File.Exists(oldVersionFile))
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Hydra\Update")
            Assert.Equal(Date.Today, CDate(key.GetValue("LastUpdateCheck")))
        End Using

        settings.UpdateServer = "http://127.0.0.1:" & DownloadTests.FreePort() & "/HydraDownload"
        Assert.Empty(Answering({"No", "OK"}, Sub() main.CheckForNewVersion()))
        Assert.False(File.Exists(versionFile))
        Assert.Equal("1050", File.ReadAllText(oldVersionFile))
    End Sub

    ' "Send feedback" opens the Feedback form; Send mails it to the feedback server (the version in the
    ' recipient's name) and thanks the user; the form closes.
    <Fact>
    Public Sub SendFeedback_MailsTheFormToTheFeedbackServer()
        Using smtp As New SmtpSink
            settings.FeedbackMailServer = "127.0.0.1"
            settings.FeedbackMailPort = smtp.Port
            Dim form As Hydra.Feedback = Nothing
            Dim subject As String = Nothing
            Dim thanks As String = Nothing
            Dim seen = Answering({"OK"}, Sub() ClickItem("btnFeedback"),
                                 Sub(f)
                                     If TypeOf f Is Hydra.Feedback AndAlso form Is Nothing Then
                                         form = CType(f, Hydra.Feedback)
                                         form.txt_name.Text = "Ana Test"
                                         form.txt_mail.Text = "ana@example.org"
                                         form.txt_web.Text = "http://ana.example.org"
                                         form.combo_subject.SelectedIndex = 1
                                         form.txt_content.Text = "Tabs are great."
                                         subject = form.combo_subject.Text
                                         thanks = form.msgBoxThankyouForFeedback.Text
                                         form.BeginInvoke(New Action(AddressOf form.Button1.PerformClick))
                                     End If
                                 End Sub)
            Assert.EndsWith("|" & thanks, Assert.Single(seen))
            Assert.True(form.IsDisposed)
            Dim mail As String = Assert.Single(smtp.Messages)
            Dim v As Version = GetType(Hydra.HydraMain).Assembly.GetName().Version
            Assert.Contains("From: ""Ana Test"" <ana@example.org>", mail)
            Assert.Contains("To: ""Build:" & v.Build & " Major: " & v.Major & " Minor: " & v.Minor & """ <errors@feedback-service.example>", mail)
            Assert.Contains("Subject: " & subject, mail)
            Assert.Contains("Tabs are great." & vbCrLf & vbCrLf & "Web: http://ana.example.org" & vbCrLf & "Email: ana@example.org", mail)
        End Using
    End Sub

    ' Feedback rules: the fields are checked in order (name, e-mail present and well-formed, subject, message)
    ' and the first one missing gets the error mark.
    <Fact>
    Public Sub Feedback_ChecksTheFieldsInOrder()
        Using form As New Hydra.Feedback
            Assert.False(form.IsValid())
            Assert.Equal("Please enter you name", form.ErrorP.GetError(form.txt_name))
            form.txt_name.Text = "Ana"
            Assert.False(form.IsValid())
            Assert.Equal("Your email is required..", form.ErrorP.GetError(form.txt_mail))
            Assert.Equal("", form.ErrorP.GetError(form.txt_name))
            form.txt_mail.Text = "ana-at-example"
            Assert.False(form.IsValid())
            Assert.Equal("Enter a VALID mail address.", form.ErrorP.GetError(form.txt_mail))
            form.txt_mail.Text = "ana@example.org"
            Assert.False(form.IsValid())
            Assert.Equal("The reason of this feedback..", form.ErrorP.GetError(form.combo_subject))
            form.combo_subject.SelectedIndex = 0
            Assert.False(form.IsValid())
            Assert.Equal("No content?", form.ErrorP.GetError(form.txt_content))
            form.txt_content.Text = "Hello"
            Assert.True(form.IsValid())
            Assert.Equal("", form.ErrorP.GetError(form.txt_content))
        End Using
    End Sub

    ' Feedback error path: with the mail server down, Send shows the error and the form stays open with its
    ' text; Cancel closes it.
    <Fact>
    Public Sub SendFeedback_WithTheServerDown_ShowsTheErrorAndKeepsTheForm()
        settings.FeedbackMailServer = "127.0.0.1"
        settings.FeedbackMailPort = DownloadTests.FreePort()
        Dim form As Hydra.Feedback = Nothing
        Dim openAfterError As Boolean
        Dim seen = Answering({"OK"}, Sub() ClickItem("btnFeedback"),
                             Sub(f)
                                 If TypeOf f Is Hydra.Feedback AndAlso form Is Nothing Then
                                     form = CType(f, Hydra.Feedback)
                                     form.txt_name.Text = "Bo"
                                     form.txt_mail.Text = "bo@example.net"
                                     form.combo_subject.SelectedIndex = 2
                                     form.txt_content.Text = "Second message"
                                     form.BeginInvoke(New Action(Sub()
                                                                     form.Button1.PerformClick()
                                                                     openAfterError = form.Visible AndAlso form.txt_content.Text = "Second message"
                                                                     form.Button2.PerformClick()
                                                                 End Sub))
                                 End If
                             End Sub)
        Assert.EndsWith("|Error! Check the fields...", Assert.Single(seen))
        Assert.True(openAfterError)
        Assert.True(form.IsDisposed)
    End Sub

    ' Mail account rules: an empty account name, e-mail, user name or mailbox type is refused.
    <Fact>
    Public Sub MailAccount_RefusesEmptyValues()
        Dim make = Function(name As String, mail As String, user As String) New Hydra.clsMailAccounts(name, "IMAP", "", mail, user, "", False, True, False, False, 0, False)
        Assert.Equal("Invalid Account Name value", Assert.Throws(Of ArgumentException)(Function() make("", "a@b.cd", "u")).Message)
        Assert.Equal("Invalid e-mail address exception...", Assert.Throws(Of ArgumentException)(Function() make("A", "", "u")).Message)
        Assert.Equal("Invalid user name value", Assert.Throws(Of ArgumentException)(Function() make("A", "a@b.cd", "")).Message)
        Dim account = make("A", "a@b.cd", "u")
        Assert.Equal("You must choose a valid mailbox type...", Assert.Throws(Of ArgumentException)(Sub() account.MailType = "").Message)
        Assert.Equal("IMAP", account.MailType)
    End Sub

    ' "About Hydra" shows the program's name and version; "Help" and "Hydra on the web" open the
    ' product site's pages in new tabs.
    <Fact>
    Public Sub AboutAndHelp_ShowTheVersionAndOpenTheProductPages()
        main.tabStrip1.MdiForm = main
        Dim about As String = Nothing
        Answering({"OK"}, Sub() ClickItem("btnAboutHydra"),
                  Sub(f)
                      If TypeOf f Is Hydra.frmAbout Then about = CType(f, Hydra.frmAbout).lblVersion.Text
                  End Sub)
        Assert.Equal("Version " & GetType(Hydra.HydraMain).Assembly.GetName().Version.ToString, about)
        ClickItem("btnHelp")
        ClickItem("btnHydraprofilePage")
        Assert.Equal({"http://www.product-site.example/index.php?option=com_content&task=blogsection&id=3&Itemid=27",
                      "http://www.product-site.example/index.php?option=com_content&task=view&id=20&Itemid=36"},
                     main.MdiChildren.OfType(Of Hydra.frmBrowser)().Select(Function(t) t.wb.Url.OriginalString).ToArray())
    End Sub

    ' The tray icon's menu: Minimize hides the window to the tray, Hydra mini brings it back with the
    ' ribbon collapsed, Restore Hydra with the ribbon, Settings opens the options, Close closes the main
    ' window. (Without a window manager, as under Xvfb, the window state asked for is not applied.)
    <Fact>
    Public Sub TrayMenu_HidesRestoresAndClosesTheMainWindow()
        Dim folder As String = MainWindowStart.NewProfile()
        Dim user As String = Hydra.ModDeclarations.CurUserName
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Update")
            key.SetValue("LastUpdateCheck", Date.Today.ToString)
        End Using
        Try
            If Not main.Visible Then
                ' Shown as at start; the start's dialogs (login, restore prompt) are closed.
                Answering({}, Sub()
                                  main.Show()
                                  For i As Integer = 1 To 20
                                      Application.DoEvents()
                                  Next
                              End Sub, Sub(f) If f.Modal Then f.Close())
                Hydra.ModDeclarations.CurUserName = user
            End If
            Assert.Same(main.contextNotIcon, main.notIcon.ContextMenuStrip)

            main.MinimiToolStripMenuItem.PerformClick()
            Assert.False(main.Visible)

            main.HydraMiniToolStripMenuItem.PerformClick()
            Assert.True(main.Visible)
            Assert.False(main.ribbonControl1.Expanded)

            main.RestoreHydraToolStripMenuItem.PerformClick()
            Assert.True(main.Visible)
            Assert.True(main.ribbonControl1.Expanded)

            Dim options As Form = Nothing
            Answering({}, Sub() main.SettingsToolStripMenuItem.PerformClick(),
                      Sub(f)
                          If TypeOf f Is Hydra.HydraOptions Then
                              options = f
                              f.Close()
                          End If
                      End Sub)
            Assert.NotNull(options)

            main.CloseToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Assert.True(main.IsDisposed)
        Finally
            If Not main.IsDisposed Then main.Dispose()
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class

' A mail server on 127.0.0.1 that accepts every message (SMTP) and keeps its text.
Friend Class SmtpSink
    Implements IDisposable

    Private ReadOnly listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
    Public ReadOnly Messages As New Concurrent.ConcurrentQueue(Of String)
    Public ReadOnly Port As Integer

    Public Sub New()
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim t As New Threading.Thread(AddressOf Accept) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Accept()
        Try
            Do
                Using client = listener.AcceptTcpClient(), stream = client.GetStream(), reader As New StreamReader(stream), writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                    writer.WriteLine("220 localhost")
                    Dim data As Text.StringBuilder = Nothing
                    Do
                        Dim line As String = reader.ReadLine()
                        If line Is Nothing Then Exit Do
                        If data IsNot Nothing Then
                            If line = "." Then
                                Messages.Enqueue(data.ToString())
                                data = Nothing
                                writer.WriteLine("250 OK")
                            Else
                                data.Append(line).Append(vbCrLf)
                            End If
                        ElseIf line.StartsWith("DATA", StringComparison.OrdinalIgnoreCase) Then
                            data = New Text.StringBuilder
                            writer.WriteLine("354 go on")
                        ElseIf line.StartsWith("QUIT", StringComparison.OrdinalIgnoreCase) Then
                            writer.WriteLine("221 bye")
                            Exit Do
                        Else
                            writer.WriteLine("250 OK")
                        End If
                    Loop
                End Using
            Loop
        Catch
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
    End Sub
End Class
