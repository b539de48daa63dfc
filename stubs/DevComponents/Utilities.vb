' Stand-in for DevComponents DotNetBar (WinForms toolkit): SuperTooltip (shown as a plain ToolTip),
' SuperTooltipInfo, MessageBoxEx (handed on to MessageBox) and RibbonPredefinedColorSchemes.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ' The texts of one super tooltip.
    Public Class SuperTooltipInfo
        Public Property HeaderText As String
        Public Property FooterText As String
        Public Property BodyText As String
        Public Property BodyImage As Image
        Public Property FooterImage As Image
        Public Property Color As eTooltipColor

        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Me.HeaderText = headerText
            Me.FooterText = footerText
            Me.BodyText = bodyText
            Me.BodyImage = bodyImage
            Me.FooterImage = footerImage
            Me.Color = color
        End Sub
    End Class

    ' Shows the header and body of a SuperTooltipInfo as a plain ToolTip on Controls; other targets
    ' (toolbar items) are ignored.
    Public Class SuperTooltip
        Inherits Component

        Private ReadOnly m_Tip As New ToolTip

        Public Property LicenseKey As String = ""
        Public Property DefaultFont As Font
        Public Property DelayTooltipHideDuration As Integer
        ' Seconds the tooltip stays shown.
        Public Property TooltipDuration As Integer
            Get
                Return m_Tip.AutoPopDelay \ 1000
            End Get
            Set(value As Integer)
                If value > 0 Then m_Tip.AutoPopDelay = value * 1000
            End Set
        End Property

        Public Event MarkupLinkClick As MarkupLinkClickEventHandler

        Public Sub SetSuperTooltip(target As Object, info As SuperTooltipInfo)
            Dim control = TryCast(target, Control)
            If control Is Nothing Then Return
            Dim text As String = Nothing
            If info IsNot Nothing Then
                text = String.Join(vbCrLf, New String() {info.HeaderText, info.BodyText}.Where(Function(s) Not String.IsNullOrEmpty(s)))
            End If
            m_Tip.SetToolTip(control, text)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class MessageBoxEx
        Private Sub New()
        End Sub

        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
    End Class

    ' The Office 2007 colour tables are not drawn by the stand-in, so changing them does nothing.
    Public NotInheritable Class RibbonPredefinedColorSchemes
        Private Sub New()
        End Sub

        Public Shared Sub ChangeOffice2007ColorTable(form As Form, scheme As Rendering.eOffice2007ColorScheme, baseColor As Color)
        End Sub
    End Class

End Namespace
