Imports System.Windows.Forms

' Users and their profiles in the program's folder: users.xml and profiles\<name>, seeded from Restore.zip.
<Collection("Profiles")>
Public Class UsersTests
    Implements IDisposable

    Private ReadOnly appDir As String = Application.StartupPath
    Private ReadOnly usersFile As String = Path.Combine(Application.StartupPath, "users.xml")
    Private ReadOnly zipFile As String = Path.Combine(Application.StartupPath, "Restore.zip")
    Private ReadOnly savedUsers As String
    Private ReadOnly madeZip As Boolean = Not File.Exists(Path.Combine(Application.StartupPath, "Restore.zip"))

    Public Sub New()
        If File.Exists(usersFile) Then savedUsers = File.ReadAllText(usersFile)
        File.WriteAllText(usersFile, "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & "<users />")
        If madeZip Then
            Using zip As New Ionic.Zip.ZipFile()
                zip.AddEntry("Settings.xml", "<settings><home>about:blank</home><sessionrestore>False</sessionrestore></settings>")
                zip.AddEntry("Presets.xml", "<presets />")
                zip.AddDirectoryByName("favicons")
                zip.Save(zipFile)
            End Using
        End If
        Hydra.ModDeclarations.CurEncText = "Hydra"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Hydra.My.MyProject.Forms.HydraMain.FirstRun = False
        Hydra.ModDeclarations.CurUserName = ""
        For Each name In {"Admin", "Bob", "Carol"}
            Dim folder = Path.Combine(appDir, "profiles", name)
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Next
        If savedUsers Is Nothing Then File.Delete(usersFile) Else File.WriteAllText(usersFile, savedUsers)
        If madeZip Then File.Delete(zipFile)
    End Sub

    Private Function Users() As Dictionary(Of String, String)
        Dim doc = XDocument.Load(usersFile)
        Return doc.Root.Elements("user").ToDictionary(Function(u) u.Element("name").Value,
                                                       Function(u) Hydra.mEncryption.Decrypt(u.Element("pwd").Value, "Hydra"))
    End Function

    ' First run: Login only lets "Admin" in with a password; then it writes Admin to users.xml,
    ' seeds profiles\Admin from Restore.zip and logs Admin in.
    <Fact>
    Public Sub FirstRunLogin_CreatesTheAdminUserAndProfile()
        Hydra.My.MyProject.Forms.HydraMain.FirstRun = True
        Hydra.ModDeclarations.CurUserName = ""
        Using login As New Hydra.Login
            login.Show()
            Assert.Equal("Admin", login.txUsername.Text)
            Assert.False(login.btnCancel.Enabled)

            ProfileFolder.Answer("OK", Sub() login.btnOK.PerformClick())          ' empty password
            login.txUsername.Text = "Bob"
            login.txPassword.Text = "pw1"
            ProfileFolder.Answer("OK", Sub() login.btnOK.PerformClick())          ' first user must be Admin
            Assert.Equal("Admin", login.txUsername.Text)
            Assert.Empty(Users())

            login.txPassword.Text = "pw1"
            login.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, login.DialogResult)
        End Using
        Assert.Equal("pw1", Users()("Admin"))
        Assert.Equal("Admin", Hydra.ModDeclarations.CurUserName)
        Assert.True(File.Exists(Path.Combine(appDir, "profiles", "Admin", "Settings.xml")))
        Assert.True(Directory.Exists(Path.Combine(appDir, "profiles", "Admin", "favicons")))
        Assert.True(Hydra.My.MyProject.Forms.HydraMain.btnUsers.Enabled)
    End Sub

    ' The Admin adds users (each gets a profile from Restore.zip), changes a password, deletes a user.
    <Fact>
    Public Sub UserManager_AddsChangesAndDeletesUsers()
        Hydra.ModDeclarations.CurUserName = "Admin"
        Using manager As New Hydra.UserManager
            manager.Show()
            For Each name In {"Bob", "Carol"}
                manager.btnAddUser.PerformClick()
                manager.txUserName.Text = name
                manager.txPassword.Text = name & "-pw"
                manager.btnSave.PerformClick()
                Assert.True(File.Exists(Path.Combine(appDir, "profiles", name, "Settings.xml")))
            Next
            manager.btnAddUser.PerformClick()
            manager.txUserName.Text = "Dave"
            manager.btnSave.PerformClick()                            ' no password: not saved
            Assert.Equal({"Bob", "Carol"}, Users().Keys.ToArray())

            manager.lstUsers.Items(0).Selected = True
            Assert.Equal("Bob-pw", manager.txPassword.Text)
            manager.txPassword.Text = "new-pw"
            manager.btnSave.PerformClick()
            Assert.Equal("new-pw", Users()("Bob"))
            manager.txPassword.Text = "newer-pw"                     ' again: his row is no longer the selected one
            manager.btnSave.PerformClick()
            Assert.Equal({"Carol", "Bob"}, manager.lstUsers.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())

            manager.lstUsers.SelectedItems.Cast(Of ListViewItem)().ToList().ForEach(Sub(i) i.Selected = False)
            manager.lstUsers.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Carol").Selected = True
            manager.btnDelete.PerformClick()
            Assert.Equal({"Bob"}, Users().Keys.ToArray())

            ' A profile folder that cannot be made (a file has its name): the error is shown.
            File.WriteAllText(Path.Combine(appDir, "profiles", "Eve"), "")
            manager.btnAddUser.PerformClick()
            manager.txUserName.Text = "Eve"
            manager.txPassword.Text = "Eve-pw"
            Assert.Equal(1, ProfileFolder.Answer("OK", Sub() manager.btnSave.PerformClick()))
            File.Delete(Path.Combine(appDir, "profiles", "Eve"))
        End Using
    End Sub

    ' Login at a later start and when switching user: Login finds the stored password again and refuses a
    ' wrong one; "Log in" while a user is logged in (after "Yes") loads the other user's profile in place
    ' of the previous user's pages (his presets, his default preset's tabs), all as modal dialogs.
    <Fact>
    Public Sub Login_LaterStartAndSwitchingUser_LoadTheUsersProfile()
        Dim main = Hydra.My.MyProject.Forms.HydraMain
        If Not main.Visible Then LogIn(New Queue(Of String()), Sub() main.Show())   ' as at start; its Login is closed
        File.WriteAllText(usersFile, "<users><user><name>Admin</name><pwd>" & Hydra.mEncryption.Encrypt("secret1", "Hydra") & "</pwd></user>" &
                          "<user><name>Bob</name><pwd>" & Hydra.mEncryption.Encrypt("b1", "Hydra") & "</pwd></user></users>")
        Dim bob = Path.Combine(appDir, "profiles", "Bob")
        Directory.CreateDirectory(bob)
        File.WriteAllText(Path.Combine(bob, "Settings.xml"), "<settings><home>about:blank</home><sessionrestore>False</sessionrestore></settings>")
        File.WriteAllText(Path.Combine(bob, "Presets.xml"), "<presets><preset name=""BobNews"" alias="""" default=""1""><item><url>http://127.0.0.1:1/bob1</url></item>" &
                          "<item><url>http://127.0.0.1:1/bob2</url></item></preset></presets>")
        main.FirstRun = False
        Hydra.ModDeclarations.CurUserName = ""

        Dim attempts As New Queue(Of String())({New String() {"Admin", "wrong"}, New String() {"Admin", "secret1"}})
        Dim dialog = Hydra.My.MyProject.Forms.Login
        LogIn(attempts, Sub() Assert.Equal(DialogResult.OK, dialog.ShowDialog()))
        Assert.Empty(attempts)
        Assert.True(dialog.IsDisposed)   ' with its link to the wrong password's message box
        Assert.Equal("Admin", Hydra.ModDeclarations.CurUserName)

        Dim adminPage As Form = Nothing
        Try
            main.CreateNewTab("http://127.0.0.1:1/admin")
            adminPage = main.ActiveMdiChild
            main.btnPresets.SubItems.AddRange({New DevComponents.DotNetBar.ButtonItem With {.Text = "AdminA"}, New DevComponents.DotNetBar.ButtonItem With {.Text = "AdminB"}})
            attempts.Enqueue({"Bob", "b1"})
            LogIn(attempts, Sub() GetType(Hydra.HydraMain).GetMethod("btnLogin_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {main.btnLogin, EventArgs.Empty}))
            Assert.Equal("Bob", Hydra.ModDeclarations.CurUserName)
            Assert.False(main.btnUsers.Enabled)
            Assert.Contains("BobNews", main.btnPresets.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Select(Function(i) i.Text))
            Assert.Empty(main.btnPresets.SubItems.Cast(Of DevComponents.DotNetBar.BaseItem)().Where(Function(i) i.Text.StartsWith("Admin")))
            Assert.DoesNotContain(adminPage, main.MdiChildren)
            Dim urls = main.MdiChildren.OfType(Of Hydra.frmBrowser)().Select(Function(f) f.wb.Url.ToString).ToList()
            Assert.Contains("http://127.0.0.1:1/bob1", urls)
            Assert.Contains("http://127.0.0.1:1/bob2", urls)
        Finally
            TabsTests.CloseTabs(main)
        End Try
    End Sub

    ' While action runs: answers "Yes"/"OK" on the program's message boxes and fills the open Login
    ' with the next name and password of attempts, then presses its Log in button (none left: closes it).
    ' Not while that click still runs: loading a profile lets ticks through, and a login closed then
    ' (its window gone inside the click) leaves its modal loop waiting for good.
    Private Shared Sub LogIn(ByVal attempts As Queue(Of String()), ByVal action As Action)
        Dim clicking As Boolean
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim forms = Application.OpenForms.Cast(Of Form)().ToList()
                                   Dim answers = forms.SelectMany(Function(f) f.Controls.OfType(Of Button)()).Where(Function(b) b.Text = "Yes" OrElse b.Text = "OK").ToList()
                                   answers.ForEach(Sub(b) b.PerformClick())
                                   Dim login = forms.OfType(Of Hydra.Login)().FirstOrDefault(Function(f) f.Visible AndAlso Not clicking)
                                   If answers.Count = 0 AndAlso login IsNot Nothing AndAlso attempts.Count > 0 Then
                                       Dim a = attempts.Dequeue()
                                       login.txUsername.Text = a(0)
                                       login.txPassword.Text = a(1)
                                       clicking = True
                                       login.BeginInvoke(New Action(Sub()                   ' after this tick
                                                                        login.btnOK.PerformClick()
                                                                        clicking = False
                                                                    End Sub))
                                   ElseIf answers.Count = 0 AndAlso login IsNot Nothing Then
                                       login.Close()
                                   End If
                               End Sub
            t.Start()
            action()
        End Using
    End Sub
End Class
