Imports System.ComponentModel

Namespace Microsoft.Samples
''' <summary>
''' A horizontal, vertical or diagonal line across the control.
''' </summary>
Public Class StraightLine
    Inherits LineBase

    ''' <summary>
    ''' The line is horizontal by default, matching the DefaultValue attribute below.
    ''' </summary>
    Private m_lineType As StraightLineTypes = StraightLineTypes.Horizontal

    <DefaultValue(GetType(StraightLineTypes), "Horizontal"), Category("Line Properties")> _
    Public Property LineType() As StraightLineTypes
        Get
            Return m_lineType
        End Get
        Set(ByVal value As StraightLineTypes)
            m_lineType = value
            ' The control is repainted at once in the new orientation.
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub LineBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Diagonal ends are inset by half the pen width so a thick line is not clipped at the
        ' corners. For example, Thickness 5 gives half 2, so on a 100×50 control the descending
        ' line runs from (2,2) to (98,48). Horizontal and vertical lines run through the middle
        ' instead.
        Dim half As Integer = Me.Thickness \ 2
        ' A fresh pen on each paint picks up the current ForeColor and Thickness, and it is
        ' disposed after drawing.
        Me.pen = New Pen(Me.ForeColor, Me.Thickness)
        If Me.AntiAlias Then
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        End If
        Select Case m_lineType
            Case StraightLineTypes.Horizontal
                e.Graphics.DrawLine(Me.pen, 0, Me.Height \ 2, Me.Width, Me.Height \ 2)
            Case StraightLineTypes.Vertical
                e.Graphics.DrawLine(Me.pen, Me.Width \ 2, 0, Me.Width \ 2, Me.Height)
            Case StraightLineTypes.DiagonalDescending
                e.Graphics.DrawLine(Me.pen, half, half, Me.Width - half, Me.Height - half)
            Case StraightLineTypes.DiagonalAscending
                e.Graphics.DrawLine(Me.pen, half, Me.Height - half, Me.Width - half, half)
        End Select
        Me.pen.Dispose()
    End Sub

End Class
End Namespace
