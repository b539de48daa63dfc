Imports System.ComponentModel

Namespace Microsoft.Samples
''' <summary>
''' Base of the line controls: a transparent control that paints its line in ForeColor with the
''' given Thickness; the derived class draws the line in LineBase_Paint.
''' </summary>
Public Class LineBase
    Inherits System.Windows.Forms.Control

    Protected pen As Pen
    Private m_thickness As Integer = 1
    Private m_antiAlias As Boolean

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        AddHandler Me.Paint, AddressOf LineBase_Paint
    End Sub

    <DefaultValue(1), Category("Line Properties")> _
    Public Property Thickness() As Integer
        Get
            Return m_thickness
        End Get
        Set(ByVal value As Integer)
            m_thickness = value
            Invalidate()
        End Set
    End Property

    <DefaultValue(False), Category("Line Properties")> _
    Public Property AntiAlias() As Boolean
        Get
            Return m_antiAlias
        End Get
        Set(ByVal value As Boolean)
            m_antiAlias = value
            Invalidate()
        End Set
    End Property

    Protected Overridable Sub LineBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

End Class
End Namespace
