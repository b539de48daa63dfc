' Watches application messages and turns right-button drags into directional gestures. A
' right-button-down starts recording screen cursor positions and each mouse move adds one. The
' right-button-up then classifies the net movement as straight or two-leg and raises Gestures if
' that type is in the enabled GestureType mask. When a handler accepts, the up message is
' swallowed and a replacement is posted to the same window. Window activation during a drag
' abandons it.
Imports System
Imports System.Collections
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing

Namespace Gestures
Public Class GestureFilter : Implements IMessageFilter
    ''' <summary>
    ''' Queues a message to a window without waiting for it to be handled.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Auto, SetLastError:=True)> _
        Private Shared Function PostMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function 'PostMessage

    Public Event Gestures As GestureEventHandler
    ''' <summary>
    ''' Standard Win32 message identifiers compared against Message.Msg.
    ''' </summary>
    Const WM_ACTIVATE As Integer = &H6
    Const WM_RBUTTONDOWN As Integer = &H204
    Const WM_MOUSEMOVE As Integer = &H200
    Const WM_RBUTTONUP As Integer = &H205

    ''' <summary>
    ''' Used both as the minimum pixel travel for an axis to count and, minus one, as the ratio that
    ''' lets a dominant axis cancel the weaker one.
    ''' </summary>
    Const DEFAULT_HYSTERESIS_PIXELS As Integer = 8
    Protected hysteresis As Integer = DEFAULT_HYSTERESIS_PIXELS

    ''' <summary>
    ''' Bit mask of enabled types; PreFilterMessage ignores every message while it is None.
    ''' </summary>
    Private gGestureType As GestureType = GestureType.None
    ''' <summary>
    ''' True from a right-button-down until the matching up or an activation, and chooses between
    ''' waiting for a drag and recording one.
    ''' </summary>
    Private checkGesture As Boolean = False
    Private recordGesture As GestureType = GestureType.None
    Private GestureArray As ArrayList = Nothing

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim gestureIsDone As Boolean = False

        If Me.gGestureType > GestureType.None Then
            If Me.checkGesture Then
                If m.Msg = WM_MOUSEMOVE Then
                    AddToGesture()
                ElseIf m.Msg = WM_RBUTTONUP Then
                    gestureIsDone = EndGesture()
                    If gestureIsDone Then
                        ' Posted messages pass through this filter again, but EndGesture has
                        ' already cleared checkGesture, so this one reaches the window.
                        Dim lParam As Integer = &H7FFF7FFF
                        Try
                            PostMessage(m.HWnd, WM_RBUTTONUP, m.WParam.ToInt32, lParam)
                        Catch ex As Exception
                            ' Without user32 the window under the drag lets go of the mouse here.
                            Dim target As Control = Control.FromHandle(m.HWnd)
                            If target IsNot Nothing Then target.Capture = False
                        End Try
                    End If
                ElseIf m.Msg = WM_ACTIVATE Then
                    ' Drops the recording without classifying it; the next button-down starts a
                    ' new list.
                    Me.checkGesture = False
                End If
            Else
                If m.Msg = WM_RBUTTONDOWN Then
                    BeginGesture()
                End If
            End If
        End If

        Return gestureIsDone
    End Function

    Private Sub BeginGesture()
        ' Cursor.Position gives screen coordinates, so points taken over different child windows
        ' share one coordinate system.
        GestureArray = New ArrayList
        Me.GestureArray.Add(Cursor.Position)
        Me.checkGesture = True
    End Sub 'BeginGesture

    Private Sub AddToGesture()
        Me.GestureArray.Add(Cursor.Position)
    End Sub 'AddToGesture

    Private Function EndGesture() As Boolean
        Me.checkGesture = False
        Dim gestureIsDone As Boolean = False
        Dim uStart, uEnd As New Point
        Dim dUp, dDown, dLeft, dRight As Boolean

        Me.GestureArray.Add(Cursor.Position)

        ' Only the first and last points decide the directions; the points in between matter only
        ' to interpretGesture.
        uStart = CType(Me.GestureArray(0), Point)

        uEnd = CType(Me.GestureArray((Me.GestureArray.Count - 1)), Point)

        Const MaxHys As Integer = DEFAULT_HYSTERESIS_PIXELS
        Dim diffX As Integer = uStart.X - uEnd.X
        ' A positive diffY means the cursor ended higher on screen, because screen Y grows
        ' downward.
        Dim diffY As Integer = uStart.Y - uEnd.Y

        ' Example: a drag from (100,100) to (105,60) gives diffY 40 and diffX -5, so only the
        ' vertical test passes the 8-pixel limit and the result is Up.
        If Math.Abs(diffY) > MaxHys Then
            dUp = (diffY > 0)
            dDown = Not dUp
        End If
        If Math.Abs(diffX) > MaxHys Then
            dRight = (diffX > 0)
            dLeft = Not dRight
        End If

        ' Example: diffX 80 and diffY 10 give a ratio of 8.0, which is above 7, so the vertical
        ' flags are cleared.
        If ((dUp Or dDown) And (dLeft Or dRight)) Then
            If Math.Abs(diffX) > Math.Abs(diffY) Then
                If Math.Abs(diffX) / (Math.Abs(diffY) * 1.0) > MaxHys - 1 Then
                    dUp = False
                    dDown = False
                End If
            Else
                If Math.Abs(diffY) / (Math.Abs(diffX) * 1.0) > MaxHys - 1 Then
                    dLeft = False
                    dRight = False
                End If
            End If
        End If

        Me.recordGesture = GestureType.None

        If dUp Or dDown Then
            If dLeft Or dRight Then
                Me.recordGesture = interpretGesture(uStart, uEnd, dUp, dDown, dLeft, dRight)
            ElseIf dUp Then
                Me.recordGesture = GestureType.Up
            Else
                Me.recordGesture = GestureType.Down
            End If
        ElseIf dLeft Or dRight Then
            If dLeft Then
                Me.recordGesture = GestureType.Left
            Else
                Me.recordGesture = GestureType.Right
            End If

        End If

        If Not (Me.recordGesture = GestureType.None) Then
            ' Types are treated as flags, and the recognized type must share a bit with the mask
            ' before any handler hears of it.
            If Not ((Me.GestureType And Me.recordGesture) = GestureType.None) Then
                Dim e As New GestureEventArgs(Me.recordGesture, uStart, uEnd)
                RaiseEvent Gestures(Me, e)
                ' With no handler attached, e keeps AcceptGesture False.
                gestureIsDone = e.AcceptGesture
            End If
        End If

        Return gestureIsDone
    End Function 'EndGesture

    ''' <summary>
    ''' Counts the recorded points on each side of the straight line from start to end to judge
    ''' which leg of a two-leg drag came first.
    ''' </summary>
    Private Function interpretGesture(ByVal Beginning As Point, ByVal Ending As Point, ByVal Up As Boolean, ByVal Down As Boolean, ByVal Left As Boolean, ByVal Right As Boolean) As GestureType
        Dim returnValue As GestureType = GestureType.None
        Dim current As Point
        Dim curYviaEq As Integer
        Dim above, below As Integer
        below = 0
        above = 0

        For Each current In Me.GestureArray
            ' Gives the line's Y at the point's X; Beginning.X cannot equal Ending.X here, because
            ' both axes passed the 8-pixel test.
            curYviaEq = CInt((((current.X - Beginning.X) * (Beginning.Y - Ending.Y)) / (Beginning.X - Ending.X) + Beginning.Y))
            ' The counter named above counts points with larger Y, and those lie lower on screen
            ' than the line.
            If current.Y > curYviaEq Then
                above += 1
            Else
                below += 1
            End If
        Next current

        If Up Then
            If Left Then
                If above > below Then
                    returnValue = GestureType.LeftAndUp
                Else
                    returnValue = GestureType.UpAndLeft
                End If
            Else
                If above > below Then
                    returnValue = GestureType.RightAndUp
                Else
                    returnValue = GestureType.UpAndRight
                End If
            End If
        ElseIf Down Then
            If Left Then
                If above > below Then
                    returnValue = GestureType.DownAndRight
                Else
                    returnValue = GestureType.LeftAndDown
                End If
            Else
                If above > below Then
                    returnValue = GestureType.DownAndLeft
                Else
                    returnValue = GestureType.RightAndDown
                End If
            End If
        End If

        Return returnValue
    End Function

    Public Sub New()
        MyBase.New()
        ' Enables every type in the AllTypes mask.
        Me.gGestureType = GestureType.AllTypes
    End Sub

    Public Sub New(ByVal gestureTypes As GestureType)
        MyBase.New()
        ' Passing None leaves the filter inactive until the property is set.
        Me.gGestureType = gestureTypes
    End Sub
    Public Property GestureType() As GestureType
        Get
            Return Me.gGestureType
        End Get
        Set(ByVal value As GestureType)
            Me.gGestureType = value
        End Set
    End Property
End Class
End Namespace
