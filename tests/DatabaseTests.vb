Imports System.Windows.Forms

' The program's database code run on a fresh HydraDB that the OleDb stand-in creates from HydraDB.sql
' in a temporary folder (|DataDirectory|).
Public Class DatabaseTests
    Implements IDisposable

    Private ReadOnly dataDir As String = Path.Combine(Path.GetTempPath(), "hydra-db-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dataDir)
        AppDomain.CurrentDomain.SetData("DataDirectory", dataDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(dataDir, True)
    End Sub

    ' The download manager keeps its queue in Downloads, keyed by file name.
    <Fact>
    Public Sub DownloadQueue_AddsChangesAndRemovesByFileName()
        Assert.True(Hydra.Globales.AddNewDownload("http://127.0.0.1:8080/a.zip", "a.zip", 2048, 0, Now, "", 0, "", "", "FD", True, False))
        Assert.True(File.Exists(Path.Combine(dataDir, "HydraDB.mdb")))
        Assert.False(Hydra.Globales.AddNewDownload("http://127.0.0.1:8080/a.zip", "a.zip", 2048, 0, Now, "", 0, "", "", "FD", True, False))
        Assert.True(Hydra.Globales.SetStatus(2, "A.ZIP"))
        Assert.True(Hydra.Globales.SetTagAndDescription("the archive", "zip", "a.zip"))
        Assert.True(Hydra.Globales.AddNewDownloaded("http://127.0.0.1:8080/a.zip", "a.zip", 2048, Now, "the archive", "zip"))
        Assert.True(Hydra.Globales.DeleteLink("a.zip"))
        Assert.False(Hydra.Globales.SetStatus(3, "a.zip"))
    End Sub

    ' The template dialog removes a template with Access's "DELETE * FROM RssTemplates ...", after the
    ' user confirms (answered Yes here).
    <Fact>
    Public Sub TemplateDialog_RemovesTheSelectedTemplate()
        Using dialog As New Hydra.RssTemplateAdd
            dialog.Show()
            Assert.Equal(1, dialog.lstTemplates.Items.Count)
            dialog.lstTemplates.Items(0).Selected = True
            Using answer As New Timer With {.Interval = 200}
                AddHandler answer.Tick, Sub() ClickButton("Yes")
                answer.Start()
                dialog.btnRemove.PerformClick()
            End Using
        End Using
        Using dialog As New Hydra.RssTemplateAdd
            dialog.Show()
            Assert.Equal(0, dialog.lstTemplates.Items.Count)
        End Using
    End Sub

    Private Shared Sub ClickButton(ByVal text As String)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            For Each button In box.Controls.OfType(Of Button)().Where(Function(b) b.Text = text)
                button.PerformClick()
            Next
        Next
    End Sub
End Class
