' Draws one quarter of an ellipse that fills the control, using the color, thickness and
' anti-alias settings from LineBase. The arc is drawn inside a rectangle twice the control's width
' and height, and that rectangle is shifted so the chosen quarter lands on the visible area.
Imports System.ComponentModel

Namespace Microsoft.Samples
Public Class CurvedLine
    Inherits LineBase

    Private m_curveType As CurvedLineTypes = CurvedLineTypes.UpperLeftQuarterCirle

    <System.ComponentModel.DefaultValue(GetType(CurvedLineTypes), "UpperLeftQuarterCirle")> _
    <System.ComponentModel.Category("Line Properties")> _
    Public Property CurveType() As CurvedLineTypes
        Get
            Return m_curveType
        End Get
        Set(ByVal value As CurvedLineTypes)
            m_curveType = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub LineBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim drawRect As Rectangle
        Dim xDraw, yDraw As Integer

        xDraw = Me.Width * 2
        yDraw = Me.Height * 2
        drawRect = New Rectangle(0, 0, Me.Width * 2, Me.Height * 2)
        ' Shrinks the rectangle by half the pen width on each side so the stroke stays inside the
        ' control; with Width 100, Height 50 and Thickness 4 it becomes (2, 2, 196, 96).
        drawRect.Inflate(CInt((-Me.Thickness) / 2), CInt((-Me.Thickness) / 2))

        Me.pen = New Pen(Me.ForeColor, Me.Thickness)

        If (Me.AntiAlias) Then
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        End If

        Select Case Me.m_curveType
            Case CurvedLineTypes.UpperLeftQuarterCirle
                ' Angles run clockwise from the positive x axis, so 180 to 270 is the left-to-top
                ' quarter, which lies in the unshifted rectangle's top-left quadrant, the control
                ' itself.
                e.Graphics.DrawArc(Me.pen, drawRect, 180, 90)

            Case CurvedLineTypes.UpperRightQuarterCirle
                drawRect.Offset(-Me.Width, 0)
                e.Graphics.DrawArc(Me.pen, drawRect, 270, 90)

            Case CurvedLineTypes.LowerLeftQuarterCirle
                drawRect.Offset(0, -Me.Height)
                e.Graphics.DrawArc(Me.pen, drawRect, 90, 90)

            Case CurvedLineTypes.LowerRightQuarterCircle
                drawRect.Offset(-Me.Width, -Me.Height)
                e.Graphics.DrawArc(Me.pen, drawRect, 0, 90)
        End Select

    End Sub 'Paint

End Class
End Namespace
