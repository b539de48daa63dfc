' Stand-in for DevComponents DotNetBar (WinForms toolkit): the enums, event arguments and event delegates
' that Hydra names. Only the values the code uses; numeric values matter only where the code casts a number.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ' ---- enums ----

    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = Left Or Right Or Top Or Bottom
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eButtonColor
        Orange
        OrangeWithBackground
        Blue
        Magenta
        BlueWithBackground
    End Enum

    Public Enum eButtonStyle
        [Default]
        TextOnlyAlways
        ImageAndText
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eColorSchemePart
        None
        PanelText
        PanelBorder
        PanelBackground
        PanelBackground2
        ItemBorder
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eDockSide
        None
        Left
        Right
        Top
        Bottom
        Document
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
    End Enum

    Public Enum eEventSource
        Mouse
        Keyboard
        Code
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
        VisibleIfRecentlyUsed
    End Enum

    Public Enum eStyleBackgroundImage
        Stretch
        Center
        Tile
        TopLeft
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Etched
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eTabLayoutType
        FitContainer
        FixedWithNavigationBox
    End Enum

    Public Enum eTabStripStyle
        Flat
        Office2007Document
    End Enum

    Public Enum eTooltipColor
        [Default]
        Blue
        Yellow
    End Enum

    ' The code casts TextBoxX.ButtonCustom(2).DisplayPosition to each of these four names (the property is an Integer).
    Public Enum eButtonPosition
        Left
        Right
    End Enum

    Public Enum ButtonPosition
        Left
        Right
    End Enum

    Public Enum eButtonDisplay
        Always
        OnFocus
    End Enum

    Public Enum eButtonDisplayPosition
        Left
        Right
    End Enum

    ' ---- event arguments and their delegates ----
    ' TabStripTabChangedEventArgs is declared beside TabStrip (TabStrip.vb).

    Public Class CheckBoxChangeEventArgs
        Inherits EventArgs
        Public ReadOnly EventSource As eEventSource
        Public Sub New()
            Me.New(eEventSource.Code)
        End Sub
        Public Sub New(source As eEventSource)
            EventSource = source
        End Sub
    End Class
    Public Delegate Sub CheckBoxChangeEventHandler(sender As Object, e As CheckBoxChangeEventArgs)

    Public Class ColorPreviewEventArgs
        Inherits EventArgs
        Public ReadOnly Color As Color
        Public Sub New(color As Color)
            Me.Color = color
        End Sub
    End Class
    Public Delegate Sub ColorPreviewEventHandler(sender As Object, e As ColorPreviewEventArgs)

    Public Class ExpandedChangeEventArgs
        Inherits EventArgs
        Public ReadOnly EventSource As eEventSource
        Public ReadOnly NewExpandedValue As Boolean
        Public Sub New(source As eEventSource, newExpandedValue As Boolean)
            EventSource = source
            Me.NewExpandedValue = newExpandedValue
        End Sub
    End Class
    Public Delegate Sub ExpandedChangeEventHandler(sender As Object, e As ExpandedChangeEventArgs)

    Public Class LocalizeEventArgs
        Inherits EventArgs
        Public Key As String
        Public LocalizedValue As String
        Public Handled As Boolean
    End Class
    Public Delegate Sub LocalizeEventHandler(sender As Object, e As LocalizeEventArgs)

    Public Class MarkupLinkClickEventArgs
        Inherits EventArgs
        Public ReadOnly Name As String
        Public ReadOnly HRef As String
        Public Sub New(name As String, href As String)
            Me.Name = name
            Me.HRef = href
        End Sub
    End Class
    Public Delegate Sub MarkupLinkClickEventHandler(sender As Object, e As MarkupLinkClickEventArgs)

    Public Class RibbonPopupCloseEventArgs
        Inherits CancelEventArgs
        Public ReadOnly EventSource As eEventSource
        Public Sub New()
            Me.New(eEventSource.Code)
        End Sub
        Public Sub New(source As eEventSource)
            EventSource = source
        End Sub
    End Class
    Public Delegate Sub RibbonPopupCloseEventHandler(sender As Object, e As RibbonPopupCloseEventArgs)

    Public Class WizardPageChangeEventArgs
        Inherits EventArgs
        Public ReadOnly NewPage As WizardPage
        Public ReadOnly OldPage As WizardPage
        Public ReadOnly EventSource As eEventSource
        Public Sub New(newPage As WizardPage, oldPage As WizardPage, source As eEventSource)
            Me.NewPage = newPage
            Me.OldPage = oldPage
            EventSource = source
        End Sub
    End Class
    Public Delegate Sub WizardPageChangeEventHandler(sender As Object, e As WizardPageChangeEventArgs)

End Namespace

Namespace DevComponents.DotNetBar.Rendering

    Public Enum eOffice2007ColorScheme
        Blue
        Black
        Silver
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxXChangeEventArgs
        Inherits EventArgs
        Public ReadOnly EventSource As eEventSource
        Public Sub New()
            Me.New(eEventSource.Code)
        End Sub
        Public Sub New(source As eEventSource)
            EventSource = source
        End Sub
    End Class
    Public Delegate Sub CheckBoxXChangeEventHandler(sender As Object, e As CheckBoxXChangeEventArgs)

End Namespace
