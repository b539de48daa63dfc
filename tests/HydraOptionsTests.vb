' The settings dialog applies a changed switch at once: HydraMain's flag, the profile's Settings.xml
' (read again at the next login) and My.Settings.
Public Class HydraOptionsTests
    <Fact>
    Public Sub SwitchingTheDownloadManagerOff_IsSavedAndApplied()
        ' A fresh name per run keeps the profile folder from clashing with a real or leftover
        ' profile.
        Dim user As String = "test-" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "profiles", user)
        Dim file As String = Path.Combine(folder, "Settings.xml")
        Directory.CreateDirectory(folder)
        ' The file starts with the switch on, so reading "False" afterwards can only come from the
        ' dialog's save.
        System.IO.File.WriteAllText(file, "<settings><usedownloadmanager>True</usedownloadmanager></settings>")
        Try
            ' Set before the dialog is created, so it reads and writes this test profile.
            Hydra.ModDeclarations.CurUserName = user
            Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
            main.UseDownloadManager = True
            Using options As New Hydra.HydraOptions
                options.Show()
                Assert.True(options.chkUseDownloadManager.Checked)
                ' No OK click follows: the change alone must apply it.
                options.chkUseDownloadManager.Checked = False
            End Using
            Assert.False(main.UseDownloadManager)
            Assert.False(Hydra.My.MySettings.Default.UseDownloadManager)
            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Assert.Equal("False", saved.SelectSingleNode("/settings/usedownloadmanager").InnerText)
        Finally
            ' Runs even when an assertion fails.
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
