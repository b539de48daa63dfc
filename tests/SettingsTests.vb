Imports System.Windows.Forms
Imports Microsoft.Win32

' Starting the main window as the program does after the login: its Shown handler reads the
' profile's Settings.xml and the saved ribbon layout. The update check it makes when the last one
' is over a week old is kept out by marking it done today (TestRun puts the user's registry back).
Friend Module MainWindowStart
    Friend Function StartMain() As Hydra.HydraMain
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Dim mainWindow As IntPtr = main.Handle
        main.tabStrip1.MdiForm = main
        ' Load marks the start as loading (so the boxes being set from the saved values write nothing
        ' back) before it shows the login; Shown clears the mark.
        GetType(Hydra.HydraMain).GetField("loading", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(main, True)
        Dim shown = GetType(Hydra.HydraMain).GetMethod("hydramain_Shown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Using update As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Update")
            update.SetValue("LastUpdateCheck", Date.Today.ToString)
        End Using
        shown.Invoke(main, New Object() {main, EventArgs.Empty})
        Return main
    End Function

    ' A profile folder with a Settings.xml as Login's first start makes it.
    Friend Function NewProfile() As String
        Dim user As String = "test-" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(Application.StartupPath, "profiles", user)
        Directory.CreateDirectory(folder)
        System.IO.File.WriteAllText(Path.Combine(folder, "Settings.xml"),
            "<settings><adblocker>False</adblocker><popupblocker>False</popupblocker><phishingfilter>False</phishingfilter>" &
            "<speedbrowsing>False</speedbrowsing><simplified>False</simplified><style>Black</style><setcolor>-16777216</setcolor>" &
            "<sidebarexpanded>True</sidebarexpanded></settings>")
        Hydra.ModDeclarations.CurUserName = user
        Return folder
    End Function

    Friend Function Saved(ByVal folder As String, ByVal key As String) As String
        Dim xml As New System.Xml.XmlDocument()
        xml.Load(Path.Combine(folder, "Settings.xml"))
        Return xml.SelectSingleNode("/settings/" & key).InnerText
    End Function
End Module

Public Class SettingsTests
    ' The ribbon's setting boxes write the profile's Settings.xml; the next start reads it back
    ' into the flags and the boxes.
    <Fact>
    Public Sub RibbonSettingBoxes_AreSavedAndReadBackAtTheNextStart()
        Dim folder As String = MainWindowStart.NewProfile()
        Try
            Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
            main.chkPhish.Checked = True
            main.chkSpeedBrowsing.Checked = True
            Assert.True(main.phishingfilter)
            main.Dispose()
            Assert.Equal("True", Saved(folder, "phishingfilter"))
            Assert.Equal("True", Saved(folder, "speedbrowsing"))

            main = StartMain()
            Try
                Assert.True(main.phishingfilter)
                Assert.True(main.SpeedBrowsing)
                Assert.True(main.chkPhish.Checked)
                Assert.True(main.chkSpeedBrowsing.Checked)
                Assert.False(main.chkBlockAds.Checked)
            Finally
                main.Dispose()
            End Try
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
