Imports System.Drawing
Imports System.Windows.Forms
Imports Hydra.Gestures

Public Class GestureTests
    ' Drags the right button through the points as the message loop would hand them to the filter
    ' (the filter reads the pointer from Cursor.Position) and returns the gesture it reports.
    Private Shared Function Drag(ByVal ParamArray points() As Point) As GestureType
        Dim filter As New GestureFilter
        Dim seen As GestureType = GestureType.None
        AddHandler filter.Gestures, Sub(s, e) seen = e.GestureType
        ' Not accepted by anyone: the release is not dropped.
        Assert.False(Release(filter, IntPtr.Zero, points))
        Return seen
    End Function

    ' The same drag over the window hwnd; returns whether the filter dropped the button's release.
    Private Shared Function Release(ByVal filter As GestureFilter, ByVal hwnd As IntPtr, ByVal ParamArray points() As Point) As Boolean
        Cursor.Position = points(0)
        Dim m As Message = Message.Create(hwnd, &H204, IntPtr.Zero, IntPtr.Zero)
        filter.PreFilterMessage(m)
        For i As Integer = 1 To points.Length - 1
            Cursor.Position = points(i)
            m = Message.Create(hwnd, &H200, IntPtr.Zero, IntPtr.Zero)
            filter.PreFilterMessage(m)
        Next
        m = Message.Create(hwnd, &H205, IntPtr.Zero, IntPtr.Zero)
        Return filter.PreFilterMessage(m)
    End Function

    ' Vertical moves are named as made; a horizontal move is named by the opposite side (a drag to
    ' the left is Right, which HydraMain takes as Back). Moves of 8 pixels or less count as none,
    ' a slant of more than 7:1 counts as straight, and a two-leg drag is named by its legs' order.
    <Fact>
    Public Sub GestureFilter_RecognisesDragsFromThePointerPath()
        Assert.Equal(GestureType.Up, Drag(New Point(200, 300), New Point(200, 250), New Point(202, 200)))
        Assert.Equal(GestureType.Down, Drag(New Point(200, 200), New Point(200, 300)))
        Assert.Equal(GestureType.Right, Drag(New Point(300, 200), New Point(250, 200), New Point(200, 205)))
        Assert.Equal(GestureType.Left, Drag(New Point(200, 200), New Point(290, 210)))
        Assert.Equal(GestureType.None, Drag(New Point(200, 200), New Point(205, 194)))
        ' Left then up, and up then left.
        Assert.Equal(GestureType.RightAndUp, Drag(New Point(300, 300), New Point(280, 300), New Point(260, 300), New Point(240, 300), New Point(220, 300), New Point(200, 300), New Point(200, 250), New Point(200, 200)))
        Assert.Equal(GestureType.UpAndRight, Drag(New Point(300, 300), New Point(300, 280), New Point(300, 260), New Point(300, 240), New Point(300, 220), New Point(300, 200), New Point(250, 200), New Point(200, 200)))
        ' Right then down, and down then right (after a downward leg the side is named as made).
        Assert.Equal(GestureType.LeftAndDown, Drag(New Point(100, 100), New Point(120, 100), New Point(140, 100), New Point(160, 100), New Point(180, 100), New Point(200, 100), New Point(200, 150), New Point(200, 200)))
        Assert.Equal(GestureType.DownAndRight, Drag(New Point(100, 100), New Point(100, 120), New Point(100, 140), New Point(100, 160), New Point(100, 180), New Point(100, 200), New Point(150, 200), New Point(200, 200)))
    End Sub

    ' The main window's handler acts on what the filter reports and accepts it: Up opens a new tab,
    ' Down steps to the previous tab. The control under the drag (here the tab strip, which took the
    ' mouse when the button went down) lets it go, so left clicks reach the window again.
    <Fact>
    Public Sub MainWindow_OpensTabsAndStepsBackOnGestures()
        Dim main As Hydra.HydraMain = Hydra.My.MyProject.Forms.HydraMain
        Try
            Dim mainWindow As IntPtr = main.Handle
            main.tabStrip1.MdiForm = main
            main.EnableGestures(True)
            For i As Integer = 1 To 2
                main.tabStrip1.Capture = True
                Assert.True(Release(main.GestureFilter, main.tabStrip1.Handle, New Point(200, 300), New Point(200, 250), New Point(200, 200)))
                Assert.False(main.tabStrip1.Capture)
                Assert.True(main.GestureMade)
            Next
            Assert.Equal(2, main.MdiChildren.Length)
            Assert.Equal(2, main.tabStrip1.Tabs.Count)
            main.tabStrip1.SelectedTabIndex = 1
            main.tabStrip1.Capture = True
            Assert.True(Release(main.GestureFilter, main.tabStrip1.Handle, New Point(200, 200), New Point(200, 300)))
            Assert.False(main.tabStrip1.Capture)
            Assert.Equal(0, main.tabStrip1.SelectedTabIndex)
        Finally
            main.EnableGestures(False)
            main.Dispose()
        End Try
    End Sub
End Class
