''' <summary>
''' Reports mouse-button presses inside a WebBrowser, including the windows its page engine makes
''' inside it (which its own MouseDown does not see), e.g. the back/forward side buttons.
''' </summary>
Public Class WebBrowserMouseClick
    Implements IMessageFilter

    Public Event MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const WM_RBUTTONDOWN As Integer = &H204
    Private Const WM_MBUTTONDOWN As Integer = &H207
    Private Const WM_XBUTTONDOWN As Integer = &H20B

    Private ReadOnly browser As WebBrowser

    ''' <summary>
    ''' Registers this object with the thread's message loop, so each message posted to the thread
    ''' passes PreFilterMessage first. The browser's Disposed event removes the registration.
    ''' </summary>
    Public Sub New(ByVal wb As WebBrowser)
        browser = wb
        Application.AddMessageFilter(Me)
        AddHandler wb.Disposed, Sub(s, e) Application.RemoveMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim button As MouseButtons
        Select Case m.Msg
            Case WM_LBUTTONDOWN : button = MouseButtons.Left
            Case WM_RBUTTONDOWN : button = MouseButtons.Right
            Case WM_MBUTTONDOWN : button = MouseButtons.Middle
            Case WM_XBUTTONDOWN
                ' For an X button the high word of wParam names it: 2 means XButton2, and any
                ' other value means XButton1.
                button = If(((m.WParam.ToInt64 >> 16) And &HFFFF) = 2, MouseButtons.XButton2, MouseButtons.XButton1)
            Case Else
                Return False
        End Select
        If browser.IsDisposed OrElse Not browser.IsHandleCreated Then Return False
        ' FromChildHandle walks up from the engine's inner windows to the control that owns them,
        ' so presses inside the page count as presses on this browser.
        If Control.FromChildHandle(m.HWnd) IsNot browser Then Return False
        Dim lp As Long = m.LParam.ToInt64
        ' The low word of lParam is x and the high word is y, in the coordinates of the window
        ' that got the message, which may be an inner page window.
        Dim x As Integer = Signed16(lp And &HFFFF)
        Dim y As Integer = Signed16((lp >> 16) And &HFFFF)
        RaiseEvent MouseDown(browser, New MouseEventArgs(button, 1, x, y, 0))
        ' Returning False lets the message go on to its window, so the page still gets the press.
        Return False
    End Function

    ''' <summary>
    ''' A coordinate word is signed 16-bit. For example, &amp;HFFF6 (65526) becomes 65526 - 65536 =
    ''' -10 for a point left of or above the window.
    ''' </summary>
    Private Shared Function Signed16(ByVal v As Long) As Integer
        If v > &H7FFF Then Return CInt(v - &H10000)
        Return CInt(v)
    End Function
End Class
