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

    ' The Office 2007 colour tables in their plainest form: one colour per scheme, or the custom base
    ' colour, that the form and its ribbon take as their background; text turns white on a dark colour.
    Public NotInheritable Class RibbonPredefinedColorSchemes
        Private Sub New()
        End Sub

        Public Shared Sub ChangeOffice2007ColorTable(form As Form, scheme As Rendering.eOffice2007ColorScheme, baseColor As Color)
            Paint(form, If(baseColor.IsEmpty, SchemeColor(scheme), baseColor))
        End Sub

        Friend Shared Function SchemeColor(scheme As Rendering.eOffice2007ColorScheme) As Color
            Select Case scheme
                Case Rendering.eOffice2007ColorScheme.Black
                    Return Color.FromArgb(83, 83, 83)
                Case Rendering.eOffice2007ColorScheme.Silver
                    Return Color.FromArgb(208, 212, 221)
                Case Else
                    Return Color.FromArgb(191, 219, 255)
            End Select
        End Function

        ' The form's controls that keep no colour of their own follow it; the ribbon's tool strips, which
        ' keep their own (ToolStrip's BackColor and ForeColor shadow Control's), take it too, with the
        ' ribbon's text white on a dark colour.
        Friend Shared Sub Paint(target As Control, color As Color)
            target.BackColor = color
            Dim text = If(color.GetBrightness() < 0.4F, Color.White, SystemColors.ControlText)
            Dim walk As Action(Of Control, Boolean) = Nothing
            walk = Sub(parent, inRibbon)
                       For Each child As Control In parent.Controls
                           Dim ribbon = inRibbon OrElse TypeOf child Is RibbonControl
                           If TypeOf child Is RibbonControl Then child.ForeColor = text
                           If ribbon AndAlso TypeOf child Is ToolStrip Then
                               DirectCast(child, ToolStrip).BackColor = color
                               DirectCast(child, ToolStrip).ForeColor = text
                           End If
                           walk(child, ribbon)
                       Next
                   End Sub
            walk(target, TypeOf target Is RibbonControl)
        End Sub
    End Class

End Namespace
