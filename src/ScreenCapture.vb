''' <summary>
''' Captures a window of the program as a bitmap (gallery thumbnails, "grab screen").
''' </summary>
Public Class ScreenCapture
    ''' <summary>
    ''' The window's own drawing, including its child controls, at its current size. A handle that
    ''' is not one of the program's windows gives Nothing.
    ''' </summary>
    Public Shared Function GrabWindow(ByVal hWnd As IntPtr) As Bitmap
        Dim c As Control = Control.FromHandle(hWnd)
        If c Is Nothing OrElse c.Width <= 0 OrElse c.Height <= 0 Then Return Nothing
        Dim bmp As New Bitmap(c.Width, c.Height)
        c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
        Return bmp
    End Function
End Class
