' Stand-in for DevComponents DotNetBar (WinForms toolkit): the style objects that its controls expose
' (ElementStyle, ItemStyle, ColorEx) and the TextBoxX custom-button settings. They only keep the values
' the designers set; the stand-in's controls paint with plain WinForms looks.
Namespace DevComponents.DotNetBar

    ' A colour given either directly or as a part of the colour scheme.
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart = eColorSchemePart.None
    End Class

    ' Style of panels (PanelEx.Style, TabControlPanel.Style).
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property BackgroundImage As Image
        Public Property Border As eBorderType = eBorderType.None
        Public Property BorderSide As eBorderSide = eBorderSide.All
        Public Property CornerType As eCornerType = eCornerType.Square
        Public Property GradientAngle As Integer
    End Class

    ' Style of elements (TextBoxX.Border, ListViewEx.Border, GroupPanel.Style, Wizard header/footer, WizardPage.Style...).
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BackColor2SchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eStyleBackgroundImage = eStyleBackgroundImage.Stretch
        Public Property BorderBottom As eStyleBorderType = eStyleBorderType.None
        Public Property BorderLeft As eStyleBorderType = eStyleBorderType.None
        Public Property BorderRight As eStyleBorderType = eStyleBorderType.None
        Public Property BorderTop As eStyleBorderType = eStyleBorderType.None
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderTopColor As Color = Color.Empty
        Public Property BorderColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType = eCornerType.Square
        Public Property TextAlignment As eStyleTextAlignment = eStyleTextAlignment.Near
        Public Property TextLineAlignment As eStyleTextAlignment = eStyleTextAlignment.Near
        Public Property TextColorSchemePart As eColorSchemePart = eColorSchemePart.None
    End Class

    ' Settings of a TextBoxX custom button (ButtonCustom, ButtonCustom2). The code casts DisplayPosition
    ' to several enum names, so it is kept as a plain Integer.
    Public Class InputButtonSettings
        Public Property DisplayPosition As Integer
        Public Property Image As Image
        Public Property Text As String = ""
        Public Property Visible As Boolean
    End Class

End Namespace
