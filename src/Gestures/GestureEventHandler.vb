Namespace Gestures
    ''' <summary>
    ''' Handler of GestureFilter.Gestures: receives the recognised gesture.
    ''' </summary>
    Public Delegate Sub GestureEventHandler(ByVal sender As Object, ByVal e As GestureEventArgs)
End Namespace
