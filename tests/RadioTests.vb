Imports System.Windows.Forms

' Internet radio through the side panel's Radio tab and its dialogs, on a fresh Radio database
' (the OleDb stand-in makes it from Radio.sql) in a temporary folder. The Media Player stand-in keeps
' the URL, play, mute and volume state.
Public Class RadioTests
    Implements IDisposable

    Private ReadOnly dataDir As String = Path.Combine(Path.GetTempPath(), "hydra-radio-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dataDir)
        AppDomain.CurrentDomain.SetData("DataDirectory", dataDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Try
            Directory.Delete(dataDir, True)
        Catch
        End Try
    End Sub

    ' Clicks the first button with this text in any open window once it appears (a message box).
    Private Shared Function Answer(ByVal text As String) As Timer
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   For Each b In box.Controls.OfType(Of Button)().Where(Function(x) x.Text = text).ToList()
                                       t.Stop()
                                       b.PerformClick()
                                   Next
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' The main window is not shown here, so its buttons are clicked as their OnClick does.
    Private Shared Sub Click(ByVal button As Control)
        button.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub AddStation(ByVal name As String, ByVal category As String, ByVal website As String, ByVal uri As String)
        Using dlg As New Hydra.RadioAddStation
            dlg.Show()
            dlg.txName.Text = name
            dlg.cbCategory.Text = category
            dlg.txwebsite.Text = website
            dlg.txURI.Text = uri
            dlg.btnSave.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub AddListPlayMuteAndRemoveStations()
        ' A station without a website is refused with a message (answered OK) and not stored.
        Using Answer("OK")
            AddStation("Loop Jazz", "Jazz", "", "http://127.0.0.1:8000/jazz")
        End Using
        AddStation("Loop Jazz", "Jazz", "http://127.0.0.1:8000/", "http://127.0.0.1:8000/jazz.mp3")
        AddStation("Loop Blues", "Jazz", "http://127.0.0.1:8000/b", "http://127.0.0.1:8000/blues.mp3")

        Dim hm As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        hm.cbCategory.Items.Clear()
        hm.LoadStations()
        Assert.Equal({"Ambient", "Jazz"}, hm.cbCategory.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
        hm.FilterStations("Jazz")
        Assert.Equal(2, hm.cbStation.Items.Count)
        hm.FilterStations("Polka")
        Assert.Equal(0, hm.cbStation.Items.Count)

        hm.FilterStations("Jazz")
        hm.cbStation.SelectedIndex = hm.cbStation.FindStringExact("Loop Blues")
        Click(hm.btnPlay)
        Assert.Equal("http://127.0.0.1:8000/blues.mp3", hm.Player.URL)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, hm.Player.playState)
        Assert.Equal("http://127.0.0.1:8000/b", hm.lblWebsite.Text)
        ' Play again stops the playing station, and once more starts it again.
        Click(hm.btnPlay)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, hm.Player.playState)
        Click(hm.btnPlay)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, hm.Player.playState)
        Click(hm.btnMute)
        Assert.True(hm.Player.settings.mute)
        hm.trkVolume1.Value = 30
        Assert.Equal(30, hm.Player.settings.volume)

        ' No station chosen: msgNoStation (answered OK), the player keeps its station.
        hm.cbStation.Text = ""
        Using Answer("OK")
            Click(hm.btnPlay)
        End Using
        Assert.Equal("http://127.0.0.1:8000/blues.mp3", hm.Player.URL)

        hm.cbStation.SelectedIndex = hm.cbStation.FindStringExact("Loop Jazz")
        Using Answer("Yes")
            Click(hm.btnRemoveStation)
        End Using
        Assert.Equal({"Loop Blues"}, hm.cbStation.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
        hm.FilterStations("Jazz")
        Assert.Equal(1, hm.cbStation.Items.Count)

        ' Every station removed in the stations manager: the panel's lists load empty.
        Using manager As New Hydra.RadioStationsManager
            manager.Show()
            manager.lstStations.Items.Cast(Of ListViewItem)().ToList().ForEach(Sub(i) i.Selected = True)
            manager.btnRemove.PerformClick()
        End Using
        hm.cbCategory.Items.Clear()
        hm.LoadStations()
        Assert.Equal(0, hm.cbCategory.Items.Count)
    End Sub
End Class
