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

    ' Clicks the given button of every open message box a moment after the modal call starts.
    Friend Shared Sub Answer(ByVal text As String, ByVal action As Action)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       For Each b In box.Controls.OfType(Of Button)().Where(Function(x) x.Text = text).ToList()
                                           b.PerformClick()
                                       Next
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ' J01, first run: Login only lets "Admin" in with a password; then it writes Admin to users.xml,
    ' seeds profiles\Admin from Restore.zip and logs Admin in.
    <Fact>
    Public Sub FirstRunLogin_CreatesTheAdminUserAndProfile()
        Hydra.My.MyProject.Forms.HydraMain.FirstRun = True
        Hydra.ModDeclarations.CurUserName = ""
        Using login As New Hydra.Login
            login.Show()
            Assert.Equal("Admin", login.txUsername.Text)
            Assert.False(login.btnCancel.Enabled)

            Answer("OK", Sub() login.btnOK.PerformClick())          ' empty password
            login.txUsername.Text = "Bob"
            login.txPassword.Text = "pw1"
            Answer("OK", Sub() login.btnOK.PerformClick())          ' first user must be Admin
            Assert.Equal("Admin", login.txUsername.Text)
            Assert.Empty(Users())

            login.txPassword.Text = "pw1"
            login.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, login.DialogResult)
        End Using
        Assert.Equal("pw1", Users()("Admin"))
        Assert.Equal("Admin", Hydra.ModDeclarations.CurUserName)
        Assert.True(File.Exists(Path.Combine(appDir, "profiles", "Admin", "Settings.xml")))
        Assert.True(Hydra.My.MyProject.Forms.HydraMain.btnUsers.Enabled)
    End Sub

    ' J02: the Admin adds users (each gets a profile from Restore.zip), changes a password, deletes a user.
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

            manager.lstUsers.SelectedItems.Cast(Of ListViewItem)().ToList().ForEach(Sub(i) i.Selected = False)
            manager.lstUsers.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Carol").Selected = True
            manager.btnDelete.PerformClick()
            Assert.Equal({"Bob"}, Users().Keys.ToArray())
        End Using
    End Sub
End Class
