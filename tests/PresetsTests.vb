Imports System.Windows.Forms

<Collection("Favs profile")>
Public Class PresetsTests
    ' A new preset is saved and put once in the presets menu; the quick-add dialog puts a site in it,
    ' and refuses the same site twice.
    <Fact>
    Public Sub NewPreset_ThenQuickSiteAdd_SavesThePresetAndItsSiteOnce()
        Dim folder = FavsHelpers.NewProfile("Presets.xml", "<presets/>")
        Dim file = Path.Combine(folder, "Presets.xml")
        Dim before = Main.btnPresets.SubItems.Count
        Main.NewPreset = False
        Using preset As New Hydra.frmNewPreset()
            preset.Show()
            preset.txName.Text = "Morning"
            preset.txDescription.Text = "news to read"
            preset.txAlias.Text = "am"
            preset.ButtonX1.PerformClick()
            Assert.False(preset.Visible)
        End Using
        ' The same name again, No to deleting the old one: nothing is added and the dialog stays open.
        Using preset As New Hydra.frmNewPreset()
            preset.Show()
            preset.txName.Text = "Morning"
            preset.txDescription.Text = "other"
            ProfileFolder.Answer("No", Sub() preset.ButtonX1.PerformClick())
            Assert.True(preset.Visible)
        End Using
        ' Yes replaces it: the preset is saved again, and the menu keeps its one entry.
        Using preset As New Hydra.frmNewPreset()
            preset.Show()
            preset.txName.Text = "Morning"
            preset.txDescription.Text = "news to read"
            preset.txAlias.Text = "am"
            ProfileFolder.Answer("Yes", Sub() preset.ButtonX1.PerformClick())
            Assert.False(preset.Visible)
        End Using
        Assert.Single(XDocument.Load(file).Root.<preset>)
        Assert.Equal(before + 1, Main.btnPresets.SubItems.Count)
        Assert.Equal("Morning", Main.btnPresets.SubItems(Main.btnPresets.SubItems.Count - 1).Text)

        For i As Integer = 1 To 2
            Using quick As New Hydra.WebQuickSiteAdd("http://127.0.0.1:1/news")
                quick.Show()
                Assert.Equal("Morning", quick.cbPresets.Text)
                ProfileFolder.Answer("OK", Sub() quick.btnAddSite.PerformClick())
            End Using
        Next
        Dim saved = XDocument.Load(file)
        Assert.Equal("am", saved.Root.<preset>.@alias)
        Assert.Equal({"http://127.0.0.1:1/news"}, saved.Root.<preset>.<item>.<url>.Select(Function(u) u.Value).ToArray())
    End Sub

    ' A preset needs a name and a description: without one nothing is saved.
    <Fact>
    Public Sub NewPreset_WithoutDescription_SavesNothing()
        Dim folder = FavsHelpers.NewProfile("Presets.xml", "<presets/>")
        Using preset As New Hydra.frmNewPreset()
            preset.Show()
            preset.txName.Text = "Evening"
            ProfileFolder.Answer("OK", Sub() preset.ButtonX1.PerformClick())
        End Using
        Assert.DoesNotContain("Evening", System.IO.File.ReadAllText(Path.Combine(folder, "Presets.xml")))
    End Sub

    ' The Configurator edits a preset among others: it lists the preset's sites and Remove site (Yes)
    ' takes one out of the file; Save (Yes to its overwrite question) keeps the preset's name and its other
    ' site with the new alias, description and default flag, and saving it again does the same. No to the
    ' question keeps the preset as it is, on Save and on Delete (file and menu); a save that cannot write
    ' the file says so. Closed, the dialog is disposed.
    <Fact>
    Public Sub Configurator_SaveTwice_KeepsTheEditedPresetUnderItsName()
        Dim folder = FavsHelpers.NewProfile("Presets.xml", "<presets><preset name=""Morning"" description=""news"" alias=""am"" default=""0"">" &
            "<item><url>http://127.0.0.1:1/a</url></item><item><url>http://127.0.0.1:1/b</url></item></preset>" &
            "<preset name=""Evening"" description=""reading"" alias="""" default=""0""/>" &
            "<preset name=""Night"" description=""late"" alias="""" default=""0""/></presets>")
        Main.PresetAliases.Clear()
        Using conf As New Hydra.Configurator()
            conf.Show()
            Assert.Equal("Morning", conf.cbPresets.Text)
            Assert.Equal({"http://127.0.0.1:1/a", "http://127.0.0.1:1/b"}, conf.ListViewEx1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            conf.ListViewEx1.Items(1).Selected = True
            ProfileFolder.Answer("Yes", Sub() conf.btnRemoveSearchprovider.PerformClick())
            Assert.Equal({"http://127.0.0.1:1/a"}, XDocument.Load(Path.Combine(folder, "Presets.xml")).Root.<preset>.First().<item>.Select(Function(i) i.<url>.Value).ToArray())
            conf.txAlias.Text = "mo"
            conf.txDescription.Text = "daily news"
            conf.chkDefault.Checked = True
            For i As Integer = 1 To 2
                ProfileFolder.Answer("Yes", Sub() conf.btnSaveProvider.PerformClick())
            Next
            ProfileFolder.Answer("No", Sub() conf.btnSaveProvider.PerformClick())
            Dim kept As String = File.ReadAllText(Path.Combine(folder, "Presets.xml"))
            Using held As New FileStream(Path.Combine(folder, "Presets.xml"), FileMode.Open, FileAccess.Read, FileShare.Read)
                Assert.Equal(1, ProfileFolder.Answer("OK", Sub() ProfileFolder.Answer("Yes", Sub() conf.btnSaveProvider.PerformClick())))
            End Using
            File.WriteAllText(Path.Combine(folder, "Presets.xml"), kept)        ' Mono empties a file whose write it refuses
            Dim night As New DevComponents.DotNetBar.ButtonItem With {.Text = "Night"}
            Main.btnPresets.SubItems.Add(night)
            conf.cbPresets.Text = "Night"
            ProfileFolder.Answer("No", Sub() conf.btnDeletePreset.PerformClick())
            Assert.Contains(night, Main.btnPresets.SubItems)
            Main.btnPresets.SubItems.Remove(night)
        End Using
        ' Shown as the program shows them (modal), both dialogs are disposed once closed.
        Dim dialogs As Form() = {New Hydra.Configurator(), New Hydra.frmNewPreset()}
        For Each dialog As Form In dialogs
            AddHandler dialog.Shown, Sub() dialog.BeginInvoke(New MethodInvoker(AddressOf dialog.Close))
            dialog.ShowDialog()
            Assert.True(dialog.IsDisposed)
        Next
        Dim saved = XDocument.Load(Path.Combine(folder, "Presets.xml"))
        Assert.Equal({"Evening", "Night", "Morning"}, saved.Root.<preset>.Select(Function(p) p.@name).ToArray())
        Dim morning = saved.Root.<preset>.Last()
        Assert.Equal({"mo", "daily news", "1"}, {morning.@alias, morning.@description, morning.@default})
        Assert.Equal({"http://127.0.0.1:1/a"}, morning.<item>.<url>.Select(Function(u) u.Value).ToArray())
        Assert.Equal("Morning", Main.PresetAliases("mo"))
    End Sub
End Class
