' The auto-login recorder keeps each recorded login in the profile's logins.xml (through the Chilkat.Xml stand-in).
Public Class AutoLoginsTests
    ''' <summary>
    ''' Seeds logins.xml with one login, records a second through clAutoLogins, then reads the file
    ''' with System.Xml to check that the new login is appended after the existing one rather than
    ''' replacing it.
    ''' </summary>
    <Fact>
    Public Sub SaveToDatabase_AppendsTheLoginToTheProfilesLoginsXml()
        ' A GUID in the user name gives each run its own profile folder under the startup path, so
        ' files from other runs cannot change the login count; the Finally deletes the folder.
        Dim user As String = "test-" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "profiles", user)
        Dim file As String = Path.Combine(folder, "logins.xml")
        Directory.CreateDirectory(folder)
        System.IO.File.WriteAllText(file, "<logins><login><entereddata>bob</entereddata><starturl>http://127.0.0.1/a</starturl><endurl>http://127.0.0.1/b</endurl><clickon>go</clickon></login></logins>")
        Try
            ' SaveToDatabase finds the profile folder through CurUserName, so it has to be set
            ' before the save.
            Hydra.ModDeclarations.CurUserName = user
            Dim login As New Hydra.clAutoLogins()
            login.StartURL = "http://127.0.0.1/login"
            login.EndURL = "http://127.0.0.1/home"
            login.ClickOn = "submit"
            ' Two entered values are recorded; the assertion below expects them stored together as
            ' "alicesecret", with no separator.
            login.EnteredData.Add("alice")
            login.EnteredData.Add("secret")
            login.SaveToDatabase()

            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Dim logins = saved.SelectNodes("/logins/login")
            ' The seeded "bob" login stays first and the recorded login follows it as the second
            ' node.
            Assert.Equal(2, logins.Count)
            Assert.Equal("bob", logins(0).SelectSingleNode("entereddata").InnerText)
            Assert.Equal("alicesecret", logins(1).SelectSingleNode("entereddata").InnerText)
            Assert.Equal("http://127.0.0.1/login", logins(1).SelectSingleNode("starturl").InnerText)
            Assert.Equal("http://127.0.0.1/home", logins(1).SelectSingleNode("endurl").InnerText)
            Assert.Equal("submit", logins(1).SelectSingleNode("clickon").InnerText)
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class

' The auto-login manager lists logins.xml by start address, shows one and removes it (the main
' window's list of login pages is read again); a login recorded on a tab joins that list at once; a
' second login for the same start address is saved only when the user confirms.
Public Class LoginsManagerTests
    <Fact>
    Public Sub LoginsManager_ListsShowsAndRemoves_AndReloadsTheLoginPages()
        Using p As New ProfileFolder
            Dim file As String = p.FilePath("logins.xml")
            ' Entered data is kept as "user|" plus the value encrypted with the profile's user,
            ' ending in "$"; the dialog shows this string unchanged.
            Dim data As String = "user|" & Hydra.Encrypt("alice", p.User) & "$"
            System.IO.File.WriteAllText(file, "<logins><login><entereddata>" & data & "</entereddata><starturl>http://127.0.0.1/a</starturl><endurl>http://127.0.0.1/a/home</endurl><clickon>go</clickon></login>" &
                "<login><entereddata /><starturl>http://127.0.0.1/b</starturl><endurl>http://127.0.0.1/b/home</endurl><clickon>go</clickon></login></logins>")
            Using dialog As New Hydra.frmLogins
                dialog.Show()
                Assert.Equal(New String() {"http://127.0.0.1/a", "http://127.0.0.1/b"}, dialog.lstForms.Items.Cast(Of System.Windows.Forms.ListViewItem)().Select(Function(i) i.Text).ToArray())
                ' Selecting a start address fills lstFormContents with that login's entered data,
                ' start address and end address, in that order.
                dialog.lstForms.Items(0).Selected = True
                Dim shown = dialog.lstFormContents.Items(0)
                Assert.Equal(New String() {data, "http://127.0.0.1/a", "http://127.0.0.1/a/home"}, shown.SubItems.Cast(Of System.Windows.Forms.ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
                ' Remove rewrites logins.xml without the login; the checks after the dialog closes
                ' show that the main window's loginPages was read again and now holds only the b
                ' address.
                dialog.btnRemove.PerformClick()
                Assert.Equal(1, dialog.lstForms.Items.Count)
            End Using
            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Assert.Equal("http://127.0.0.1/b", saved.SelectSingleNode("/logins/login/starturl").InnerText)
            Assert.Equal(New Object() {"http://127.0.0.1/b"}, Hydra.My.MyProject.Forms.HydraMain.loginPages.Cast(Of Object)().ToArray())
            Dim main = TabsTests.Main
            main.CreateNewTab("http://127.0.0.1:1/c")
            Using tab = main.ActiveMdiChild
                ' Starting and then stopping a recording on the tab is what saves a login; the
                ' handlers are called by name.
                ProfileFolder.Handle(main, "btnStartRecording_Click", EventArgs.Empty)
                ProfileFolder.Handle(main, "btnStopRecording1_Click", EventArgs.Empty)
                tab.Close()
            End Using
            ' The recorded tab's address is added to loginPages at once, after the address already
            ' loaded from the file.
            Assert.Equal(New Object() {"http://127.0.0.1/b", "http://127.0.0.1:1/c"}, main.loginPages.Cast(Of Object)().ToArray())
        End Using
    End Sub

    ' Remove takes the login by its start address, though an earlier login ends at that address.
    <Fact>
    Public Sub LoginsManager_RemovesTheLoginWithTheSelectedStartAddress()
        Using p As New ProfileFolder
            Dim file As String = p.FilePath("logins.xml")
            Dim data As String = "user|" & Hydra.Encrypt("alice", p.User) & "$"
            System.IO.File.WriteAllText(file, "<logins><login><entereddata>" & data & "</entereddata><starturl>http://127.0.0.1/a</starturl><endurl>http://127.0.0.1/b</endurl><clickon>go</clickon></login>" &
                "<login><entereddata>" & data & "</entereddata><starturl>http://127.0.0.1/b</starturl><endurl>http://127.0.0.1/b/home</endurl><clickon>go</clickon></login></logins>")
            Using dialog As New Hydra.frmLogins
                dialog.Show()
                ' Item 1 is the b start address; after Remove only the login that starts at a must
                ' remain.
                dialog.lstForms.Items(1).Selected = True
                dialog.btnRemove.PerformClick()
            End Using
            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Assert.Equal("http://127.0.0.1/a", saved.SelectSingleNode("/logins/login/starturl").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub SaveToDatabase_SameStartAddress_SavedOnlyWhenConfirmed()
        Using p As New ProfileFolder
            Dim file As String = p.FilePath("logins.xml")
            System.IO.File.WriteAllText(file, "<logins />")
            Dim login As New Hydra.clAutoLogins With {.StartURL = "http://127.0.0.1/a", .EndURL = "http://127.0.0.1/a/home"}
            ' The first save into an empty file adds a login without asking anything.
            login.SaveToDatabase()
            ' A second save for the same start address asks first; answering No leaves the count
            ' at one.
            ProfileFolder.Answer("No", Sub() login.SaveToDatabase())
            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Assert.Equal(1, saved.SelectNodes("/logins/login").Count)
            ' Answering Yes saves the duplicate, giving two logins.
            ProfileFolder.Answer("Yes", Sub() login.SaveToDatabase())
            saved.Load(file)
            Assert.Equal(2, saved.SelectNodes("/logins/login").Count)
            System.IO.File.WriteAllText(file, "<logins><login>") ' unreadable: left as it is, and the user is told
            ' Saving over malformed XML shows a message, dismissed here with OK, and leaves the
            ' file's text untouched.
            ProfileFolder.Answer("OK", Sub() login.SaveToDatabase())
            Assert.Equal("<logins><login>", System.IO.File.ReadAllText(file))
        End Using
    End Sub
End Class
