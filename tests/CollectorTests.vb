Imports System.Windows.Forms

<Collection("Favs profile")>
Public Class CollectorTests
    ' The collector steps through the collected clips and deletes the one shown; the Collector menu's
    ' Clear empties them after the confirm (answered No first, then Yes).
    <Fact>
    Public Sub Collector_DeletesTheShownClip_AndClearEmptiesTheClips()
        Main.Clips.Clear()
        For Each clip In {"<HTML><BODY>one</BODY></HTML>", "<HTML><BODY>two</BODY></HTML>", "<HTML><BODY>three</BODY></HTML>"}
            Main.Clips.Add(clip)
        Next
        Using collector As New Hydra.Collector()
            collector.Show()
            CallPrivate(collector, "btnNextItem_Click", collector.btnNextItem, EventArgs.Empty)
            CallPrivate(collector, "btnDeleteItem_Click", collector.btnDeleteItem, EventArgs.Empty)
        End Using
        Assert.Equal({"<HTML><BODY>one</BODY></HTML>", "<HTML><BODY>three</BODY></HTML>"}, Main.Clips.Cast(Of String)().ToArray())

        ProfileFolder.Answer("No", Sub() CallPrivate(Main, "btnclearContainer_Click", Main.btnclearContainer, EventArgs.Empty))
        Assert.Equal(2, Main.Clips.Count)
        ProfileFolder.Answer("Yes", Sub() CallPrivate(Main, "btnclearContainer_Click", Main.btnclearContainer, EventArgs.Empty))
        Assert.Equal(0, Main.Clips.Count)
    End Sub
End Class
