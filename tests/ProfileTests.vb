Imports System.Windows.Forms

' A user's profile folder (profiles\<name>) and the Extras packs, driven through the main window's buttons.
<Collection("Profiles")>
Public Class ProfileTests
    Implements IDisposable

    Private ReadOnly user As String = "prof-" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly folder As String = Path.Combine(Application.StartupPath, "profiles", user)
    Private ReadOnly category As String = "Cat" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain

    Public Sub New()
        Directory.CreateDirectory(folder)
        For Each f In Hydra.BackupSynchronize.ProfileFiles
            File.WriteAllText(Path.Combine(folder, f), "<data><v>" & f & "</v></data>")
        Next
        Hydra.ModDeclarations.CurUserName = user
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Hydra.ModDeclarations.CurUserName = ""
        Directory.Delete(folder, True)
        Dim extras = Path.Combine(Application.StartupPath, "Extras", category)
        If Directory.Exists(extras) Then Directory.Delete(extras, True)
        If Hydra.My.MyProject.Forms.Login IsNot Nothing Then Hydra.My.MyProject.Forms.Login.Close()
    End Sub

    ' Runs action and, while it runs, does answer every moment on the open forms (message boxes, dialogs).
    Private Shared Sub WithAnswer(ByVal answer As Action, ByVal action As Action)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub() answer()
            t.Start()
            action()
        End Using
    End Sub

    ' The main window is not shown here, so its ribbon items are clicked as their OnClick does.
    Private Sub ClickItem(ByVal name As String)
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim item = GetType(Hydra.HydraMain).GetProperty(name, flags).GetValue(main)
        item.GetType().GetMethod("OnClick", flags).Invoke(item, {EventArgs.Empty})
    End Sub

    Private Shared Sub Click(ByVal text As String)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            For Each b In box.Controls.OfType(Of Button)().Where(Function(x) x.Text = text).ToList()
                b.PerformClick()
            Next
        Next
    End Sub

    ' "Back up my data" zips the profile files; "Restore backup" puts them back and opens Login (without
    ' the backup it says why);
    ' "Restore original settings" puts Restore.zip's files back and says so (without Restore.zip it only
    ' shows the program's message). The restores run with a system tray present (trayer) and hide the
    ' tray icon; a restore that hangs ends the run.
    <Fact>
    Public Sub BackupAndRestore_PutTheProfileFilesBack()
        Dim mainWindow As IntPtr = main.Handle
        Dim tray = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("trayer") With {.UseShellExecute = False})
        Dim watchdog As New Threading.Timer(Sub()
                                                tray.Kill()
                                                Environment.FailFast("Restore backup hung with a tray present")
                                            End Sub, Nothing, 60000, Threading.Timeout.Infinite)
        Try
            Threading.Thread.Sleep(1000)
            main.notIcon.Visible = False                                ' shown again, in the tray
            main.notIcon.Visible = True
            Directory.CreateDirectory(Path.Combine(folder, "favicons"))
            ClickItem("btnBackupMyData")
            Assert.True(File.Exists(Path.Combine(folder, user & "_backup.zip")))

            File.WriteAllText(Path.Combine(folder, "Presets.xml"), "<changed />")
            File.Delete(Path.Combine(folder, "MyFavorites.xml"))
            ClickItem("btnRestoreBackup")
            Assert.Equal("<data><v>Presets.xml</v></data>", File.ReadAllText(Path.Combine(folder, "Presets.xml")))
            Assert.True(File.Exists(Path.Combine(folder, "MyFavorites.xml")))
            Assert.True(Hydra.My.MyProject.Forms.Login.Visible)
            Assert.False(main.notIcon.Visible)
            File.Delete(Path.Combine(folder, user & "_backup.zip"))
            Dim told As String = Nothing
            WithAnswer(Sub()
                           Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Controls.OfType(Of Button)().Any(Function(b) b.Text = "OK"))
                           If box IsNot Nothing AndAlso told Is Nothing Then told = box.Text
                           Click("OK")
                       End Sub, Sub() ClickItem("btnRestoreBackup"))
            Assert.Equal("Hydra", told)

            Dim zip = Path.Combine(Application.StartupPath, "Restore.zip")
            Dim madeZip = Not File.Exists(zip)
            If madeZip Then
                Dim shown As String = Nothing
                WithAnswer(Sub()
                               If shown Is Nothing Then shown = Application.OpenForms.Cast(Of Form)().Last().Text
                               Click("OK")
                           End Sub, Sub() ClickItem("btnRestoreOriginal"))
                Assert.Equal("Hydra", shown)
                Using made As New Ionic.Zip.ZipFile()
                    made.AddEntry("Presets.xml", "<presets />")
                    made.Save(zip)
                End Using
            End If
            main.notIcon.Visible = True
            Try
                WithAnswer(Sub() Click("OK"), Sub() ClickItem("btnRestoreOriginal"))
            Finally
                If madeZip Then File.Delete(zip)
            End Try
            Assert.Contains("<presets", File.ReadAllText(Path.Combine(folder, "Presets.xml")))
            Assert.False(main.notIcon.Visible)
        Finally
            watchdog.Dispose()
            main.notIcon.Visible = False
            tray.Kill()
        End Try
    End Sub

    ' A new Extras category from frmInputBox (a repeated name is refused), a pack archive extracted
    ' into it by frmExtractProfile, and the pack loaded over the user's presets and favorites.
    <Fact>
    Public Sub ExtrasPacks_AddCategoryExtractAndLoad()
        For Each attempt In {1, 2}                                  ' the second time the name exists
            WithAnswer(Sub()
                           For Each box In Application.OpenForms.OfType(Of Hydra.frmInputBox)().ToList()
                               box.txInput.Text = category & "!"
                           Next
                           Click("OK")
                       End Sub, Sub() ClickItem("btnAddExtraProfile"))
        Next
        Dim categoryDir = Path.Combine(Application.StartupPath, "Extras", category)
        Assert.True(Directory.Exists(categoryDir))
        Assert.Equal(1, main.btnLoadProfiles.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Count(Function(i) i.Text = category))

        Dim archive = Path.Combine(Path.GetTempPath(), category & ".zip")
        Using zip As New Ionic.Zip.ZipFile()
            zip.AddEntry("Pack1/Presets.xml", "<presets><preset>pack</preset></presets>")
            zip.AddEntry("Pack1/MyFavorites.xml", "<favorites><f>pack</f></favorites>")
            zip.Save(archive)
        End Using
        Using extract As New Hydra.frmExtractProfile
            extract.Show()
            extract.cbCategories.SelectedItem = category
            extract.txArchive.Text = archive & ".missing"
            WithAnswer(Sub() Click("OK"), Sub() extract.btnOK.PerformClick())
            Assert.False(Directory.Exists(Path.Combine(categoryDir, "Pack1")))
            extract.txArchive.Text = archive
            extract.btnOK.PerformClick()
        End Using
        File.Delete(archive)
        Assert.True(File.Exists(Path.Combine(categoryDir, "Pack1", "Presets.xml")))

        Dim pack As New DevComponents.DotNetBar.ButtonItem With {.Tag = Path.Combine(categoryDir, "Pack1")}
        GetType(Hydra.HydraMain).GetMethod("LoadProfile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {pack, EventArgs.Empty})
        Assert.Contains("pack", File.ReadAllText(Path.Combine(folder, "Presets.xml")))
        Assert.Contains("pack", File.ReadAllText(Path.Combine(folder, "MyFavorites.xml")))
    End Sub

    ' The language buttons keep the choice for the next start and switch the UI culture; with no
    ' hr-HR or it-IT resources the forms keep their neutral texts.
    <Fact>
    Public Sub LanguageChoice_IsSavedAndFallsBackToNeutralTexts()
        Dim before = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            For Each pair In {Tuple.Create("btnHrvatski", "hr-HR"), Tuple.Create("btnItalianLang", "it-IT")}
                WithAnswer(Sub() Click("OK"), Sub() ClickItem(pair.Item1))
                Assert.Equal(pair.Item2, Hydra.My.MySettings.Default.LanguageSel)
                Assert.Equal(pair.Item2, Threading.Thread.CurrentThread.CurrentUICulture.Name)
                Using login As New Hydra.Login
                    Assert.Equal("Log in", login.btnOK.Text)
                End Using
            Next
        Finally
            WithAnswer(Sub() Click("OK"), Sub() ClickItem("btnEnglish"))
            Threading.Thread.CurrentThread.CurrentUICulture = before
        End Try
        Assert.Equal("en-US", Hydra.My.MySettings.Default.LanguageSel)
    End Sub

    ' The synchronization wizard, against the profile service's stand-in on 127.0.0.1: without a
    ' password it only asks for the data; export uploads the profile as a password zip for a registered
    ' user (again for a second user), and says so for a user the service does not know; import downloads
    ' it back over the changed profile (after asking to overwrite the local copy).
    <Fact>
    Public Sub SyncWizard_ExportsAndImportsTheProfile()
        Dim serverRoot = Path.Combine(Path.GetTempPath(), "sync-" & user)
        Directory.CreateDirectory(Path.Combine(serverRoot, "profiles", "webuser"))
        File.WriteAllText(Path.Combine(serverRoot, "profiles", "webuser", "reg.html"), "<html>registered</html>")
        Directory.CreateDirectory(Path.Combine(serverRoot, "profiles", "otheruser"))
        File.WriteAllText(Path.Combine(serverRoot, "profiles", "otheruser", "reg.html"), "<html>registered</html>")
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim uploaded = Path.Combine(serverRoot, "profiles", "webuser_backup.zip")
        Try
            Using server As New ProfileSync.ProfileSyncServer(serverRoot, port)
                Hydra.My.MySettings.Default.ProfileSyncServer = server.Address
                RunWizard(True, "webuser", "", "OK")
                Assert.False(File.Exists(uploaded))

                RunWizard(True, "webuser", "zip-pw", "OK")
                Using zip = Ionic.Zip.ZipFile.Read(uploaded)
                    Assert.Equal(Hydra.BackupSynchronize.ProfileFiles.Length, zip.Count)
                    Assert.True(zip.All(Function(entry) entry.UsesEncryption))
                End Using
                Assert.Contains("webuser", File.ReadAllText(Path.Combine(folder, "Settings.xml")))
                RunWizard(True, "otheruser", "zip-pw2", "OK")                ' a second export in the same run
                Assert.True(File.Exists(Path.Combine(serverRoot, "profiles", "otheruser_backup.zip")))
                Assert.Contains("There is no such user on server!", RunWizard(True, "nosuchuser", "zip-pw3", "OK"))
                Assert.False(File.Exists(Path.Combine(serverRoot, "profiles", "nosuchuser_backup.zip")))

                File.WriteAllText(Path.Combine(folder, "Presets.xml"), "<changed />")
                RunWizard(False, "webuser", "zip-pw", "Yes")
                Assert.Equal("<data><v>Presets.xml</v></data>", File.ReadAllText(Path.Combine(folder, "Presets.xml")))
                Assert.True(Hydra.My.MyProject.Forms.Login.Visible)
            End Using
        Finally
            Hydra.My.MySettings.Default.ProfileSyncServer = "http://www.profilesync.example"
            Directory.Delete(serverRoot, True)
        End Try
    End Sub

    ' Returns the texts of the message boxes it answered.
    Private Function RunWizard(ByVal exporting As Boolean, ByVal name As String, ByVal password As String, ByVal answer As String) As String
        Dim said As String = ""
        Using wizard As New Hydra.FTPProgressForm
            wizard.Show()
            ClickNext(wizard)
            wizard.chkExport.Checked = exporting
            wizard.chkImport.Checked = Not exporting
            ClickNext(wizard)
            wizard.txUserName.Text = name
            wizard.txPassword.Text = password
            WithAnswer(Sub()
                           For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                               said &= TabsTests.Texts(box)
                           Next
                           Click(answer)
                       End Sub, Sub() ClickNext(wizard))
        End Using
        Return said
    End Function

    Private Shared Sub ClickNext(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text = "Next >" Then
                CType(c, Button).PerformClick()
                Return
            End If
            ClickNext(c)
        Next
    End Sub
End Class
