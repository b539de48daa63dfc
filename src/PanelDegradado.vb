' Draws a panel filled with a linear gradient from Color1 to Color2 in the direction given by
' Mode. Picking a Style loads a preset pair of colors. Each color, mode or style change
' invalidates the panel, so OnPaint redraws it. The inherited background color and image, with
' their change events, are hidden from the designer because the gradient paints over the whole
' client area.
Imports System.ComponentModel
<DefaultProperty("Style")> _
Public Class PanelDegradado
    Inherits Panel


    ''' <summary>
    ''' UserPaint, AllPaintingInWmPaint and OptimizedDoubleBuffer make OnPaint draw the whole panel
    ''' off screen in one pass. ResizeRedraw repaints on every resize, so the gradient stretches to
    ''' the new size.
    ''' </summary>
    Public Sub New()
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    <Browsable(False)> _
       <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Overloads Property BackgroundImage() As Image
        Get
            Return MyBase.BackgroundImage
        End Get
        Set(ByVal Value As Image)
            MyBase.BackgroundImage = Value
        End Set
    End Property


    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Overloads Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal Value As Color)
            MyBase.BackColor = Value
        End Set
    End Property
#Region "Enums"
    Enum eStyles
        Panel2003
        Label2003
        Vs2005
        Vs2005WithTitleBar
        CoolGray
        Custom
    End Enum
#End Region


    Private __Color1 As Color = Color.FromArgb(168, 167, 191)
    Private __Color2 As Color = Color.FromArgb(112, 111, 145)
    Private __Mode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical
    Private __Style As eStyles = eStyles.Panel2003

    Private __Text As String = "PanelDegradado"

    ''' <summary>
    ''' Vs2005WithTitleBar and Custom have no case here, so they keep the colors already set; the
    ''' title bar look comes from OnPaint. Setting Color1 or Color2 afterwards leaves Style
    ''' unchanged.
    ''' </summary>
    <Description("Estilos predeterminados")> _
    <Category("Estilo")> Public Property Style() As eStyles
        Get
            Return __Style
        End Get
        Set(ByVal value As eStyles)
            __Style = value
            Select Case value
                Case eStyles.Panel2003
                    Color1 = Color.FromArgb(168, 167, 191)
                    Color2 = Color.FromArgb(112, 111, 145)
                Case eStyles.Label2003
                    Color1 = Color.FromArgb(243, 244, 250)
                    Color2 = Color.FromArgb(153, 151, 181)
                Case eStyles.Vs2005
                    Color1 = Color.FromArgb(163, 161, 182)
                    Color2 = Color.White
                Case eStyles.CoolGray
                    Color1 = Color.FromArgb(150, 150, 150)
                    Color2 = Color.White
            End Select
            Me.Invalidate()
        End Set
    End Property


    <Category("Estilo")> _
    Public Property Color1() As Color
        Get
            Return __Color1
        End Get
        Set(ByVal value As Color)
            __Color1 = value
            Me.Invalidate()
        End Set
    End Property

    <Category("Estilo")> _
    Public Property Color2() As Color
        Get
            Return __Color2
        End Get
        Set(ByVal value As Color)
            __Color2 = value
            Me.Invalidate()
        End Set
    End Property

    <Description("Modo del degragado")> _
    <Category("Estilo")> _
    Public Property Mode() As Drawing2D.LinearGradientMode
        Get
            Return __Mode
        End Get
        Set(ByVal value As Drawing2D.LinearGradientMode)
            __Mode = value
            Me.Invalidate()
        End Set
    End Property

   

    ''' <summary>
    ''' Text is kept only in __Text and is not drawn by OnPaint here. It defaults to the class name.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return __Text
        End Get
        Set(ByVal value As String)
            __Text = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        ' Nothing compares as 0 here. A zero-sized rectangle would make LinearGradientBrush throw,
        ' so painting stops for an empty panel.
        If Me.Width = Nothing Or Me.Height = Nothing Then Exit Sub


        Dim rec As New Rectangle(0, 0, Width, Height)
        ' Paints a black band 60 pixels high, then the gradient below it. The brush still spans
        ' the full rectangle, so with the vertical mode the colors under the band start partway
        ' along the gradient rather than at Color1.
        If Style = eStyles.Vs2005WithTitleBar Then
            pevent.Graphics.FillRectangle(Brushes.Black, 0, 0, Me.Width, 60)
            Using br As New Drawing2D.LinearGradientBrush(rec, Color1, Color2, Mode)
                pevent.Graphics.FillRectangle(br, 0, 60, Me.Width, Me.Height)
            End Using


        Else

            Using br As New Drawing2D.LinearGradientBrush(rec, Color1, Color2, Mode)
                pevent.Graphics.FillRectangle(br, rec)
            End Using
        End If
        ' Calling the base raises Paint, so any Paint handlers draw over the gradient.
        MyBase.OnPaint(pevent)

    End Sub
    <Browsable(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)

        MyBase.OnPaintBackground(pevent)
    End Sub

    <Browsable(False)> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
    Shadows Event BackgroundImageChanged(ByVal sender As Object, ByVal e As EventArgs)

    <Browsable(False)> _
     <EditorBrowsable(EditorBrowsableState.Never)> _
    Shadows Event BackColorChanged(ByVal sender As Object, ByVal e As EventArgs)
End Class
