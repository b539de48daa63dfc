' Carries one recognized gesture's type and its start and end screen points to event handlers,
' which set AcceptGesture to tell the raiser whether they took the gesture.
Imports System.Drawing

Namespace Gestures
Public Class GestureEventArgs
    Inherits EventArgs

    Private gGestureType As GestureType
    Private pGestureStart, pGestureEnd As Point
    Private bAcceptGesture As Boolean

    Public ReadOnly Property GestureType() As GestureType
        Get
            Return Me.gGestureType
        End Get
    End Property

    Public ReadOnly Property GestureStartPosition() As Point
        Get
            Return Me.pGestureStart
        End Get
    End Property

    Public ReadOnly Property GestureEndPosition() As Point
        Get
            Return Me.pGestureEnd
        End Get
    End Property

    ''' <summary>
    ''' GestureFilter reads this after the event returns, and True makes the filter swallow the
    ''' closing right-button-up message.
    ''' </summary>
    Public Property AcceptGesture() As Boolean
        Get
            Return Me.bAcceptGesture
        End Get
        Set(ByVal value As Boolean)
            Me.bAcceptGesture = value
        End Set
    End Property

    Public Sub New(ByVal gestureType As GestureType, ByVal gestureStartPosition As Point, ByVal gestureEndPosition As Point)
        Me.gGestureType = gestureType
        Me.pGestureStart = gestureStartPosition
        Me.pGestureEnd = gestureEndPosition
        ' Starts False, so when no handler accepts the gesture the mouse-up passes through as
        ' usual.
        Me.bAcceptGesture = False
    End Sub

End Class
End Namespace
