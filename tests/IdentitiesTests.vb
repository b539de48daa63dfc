' Identities are kept in Identities.xml by the identity manager; the tab's edit menu fills its
' "Fill from identity" items from the default identity.
Public Class IdentitiesTests
    <Fact>
    Public Sub IdentityManager_SavesSelectsDeletes_AndTheTabMenuTakesTheDefault()
        Using p As New ProfileFolder
            Dim file As String = p.FilePath("Identities.xml")
            System.IO.File.WriteAllText(file, "<identities />")
            Using dialog As New Hydra.frmProfiles
                dialog.Show()
                ' A nameless identity is refused with the code's warning, and nothing is saved.
                dialog.txName.Text = "Nobody"
                ProfileFolder.Answer("OK", Sub() dialog.btnSaveProfile.PerformClick())
                Assert.Equal(0, dialog.lstProfiles.Items.Count)
                ' New asks whether to keep the unsaved entry; No drops it.
                ProfileFolder.Answer("No", Sub() dialog.btnAddProfile.PerformClick())
                Assert.Equal("", dialog.txName.Text)
                dialog.txProfileName.Text = "Home"
                dialog.txName.Text = "Alice"
                dialog.txMail.Text = "alice@127.0.0.1"
                dialog.txUsername.Text = "alice"
                dialog.chkDefault.Checked = True
                dialog.btnSaveProfile.PerformClick()
                dialog.btnAddProfile.PerformClick()
                Assert.Equal("", dialog.txUsername.Text)                 ' New starts with every field empty
                dialog.txProfileName.Text = "Work"
                dialog.txName.Text = "Bob"
                dialog.btnSaveProfile.PerformClick()
                Assert.Equal(New String() {"Home", "Work"}, dialog.lstProfiles.Items.Cast(Of System.Windows.Forms.ListViewItem)().Select(Function(i) i.Text).ToArray())

                dialog.lstProfiles.Items(0).Selected = True
                Assert.Equal("Alice", dialog.txName.Text)
                Assert.Equal("alice@127.0.0.1", dialog.txMail.Text)
                Assert.True(dialog.chkDefault.Checked)
                dialog.lstProfiles.Items(0).Selected = False
                dialog.lstProfiles.Items(1).Selected = True
                Assert.Equal("Bob", dialog.txName.Text)
                ' Changed, then Home picked: Yes saves Work, and the list still holds both once.
                dialog.txName.Text = "Robert"
                dialog.lstProfiles.Items(1).Selected = False
                ProfileFolder.Answer("Yes", Sub() dialog.lstProfiles.Items(0).Selected = True)
                Assert.Equal(New String() {"Home", "Work"}, dialog.lstProfiles.Items.Cast(Of System.Windows.Forms.ListViewItem)().Select(Function(i) i.Text).ToArray())
                Assert.Equal("Alice", dialog.txName.Text)
                dialog.lstProfiles.Items(0).Selected = False
                dialog.lstProfiles.Items(1).Selected = True
                Assert.Equal("Robert", dialog.txName.Text)
                dialog.btnDeleteprofile.PerformClick()
                Assert.Equal(1, dialog.lstProfiles.Items.Count)
                ' A save that cannot read the file (held by another program) shows the error, and the list
                ' does not take the identity.
                dialog.txProfileName.Text = "Travel"
                Using held As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.None)
                    Assert.Equal(1, ProfileFolder.Answer("Close", Sub() dialog.btnSaveProfile.PerformClick()))
                End Using
                Assert.Equal(1, dialog.lstProfiles.Items.Count)
            End Using
            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Dim identities = saved.SelectNodes("/identities/Identity")
            Assert.Equal(1, identities.Count)
            Assert.Equal("Home", identities(0).Attributes("name").Value)
            Assert.Equal("True", identities(0).SelectSingleNode("Default").InnerText)

            Using tab As New Hydra.frmBrowser
                tab.bEditPopup.Popup(New System.Drawing.Point(0, 0))
                Assert.Equal("Alice", tab.btnIdentName.Tag)
                Assert.Equal("alice@127.0.0.1", tab.btnIdentEmail.Tag)
                Assert.True(tab.btnProfile.Enabled)
            End Using
        End Using
    End Sub
End Class
