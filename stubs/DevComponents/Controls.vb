' Stand-in for DevComponents DotNetBar (WinForms toolkit): its simple controls, each the matching Windows
' Forms control plus the members Hydra sets. Styling members keep their values and change nothing on screen.
Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor = eButtonColor.Orange
    End Class

    Public Class LabelX
        Inherits Label
        Public Property WordWrap As Boolean
    End Class

    ' A panel that shows its Text (aligned by Style.Alignment) and Style.BackgroundImage.
    Public Class PanelEx
        Inherits Panel

        Public ReadOnly Property Style As New ItemStyle
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Style.BackgroundImage IsNot Nothing Then e.Graphics.DrawImage(Style.BackgroundImage, 0, 0)
            If Not String.IsNullOrEmpty(Text) Then
                Using format As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}
                    Using brush As New SolidBrush(ForeColor)
                        e.Graphics.DrawString(Text, Font, brush, ClientRectangle, format)
                    End Using
                End Using
            End If
        End Sub
    End Class

    Public Class ExpandablePanel
        Inherits Panel
    End Class

    ' A splitter whose Expanded property hides (False) or shows (True) the control it splits off,
    ' i.e. the control docked just before it on the same side.
    Public Class ExpandableSplitter
        Inherits Splitter

        Private m_Expanded As Boolean = True
        Private m_Target As Control

        Public Event ExpandedChanged As ExpandedChangeEventHandler

        Public Property Expanded As Boolean
            Get
                Return m_Expanded
            End Get
            Set(value As Boolean)
                If value = m_Expanded Then Return
                If m_Target Is Nothing OrElse m_Target.Parent IsNot Parent Then m_Target = FindTarget()
                m_Expanded = value
                If m_Target IsNot Nothing Then m_Target.Visible = value
                RaiseEvent ExpandedChanged(Me, New ExpandedChangeEventArgs(eEventSource.Code, value))
            End Set
        End Property

        Private Function FindTarget() As Control
            If Parent Is Nothing Then Return Nothing
            Dim controls = Parent.Controls
            For i = controls.GetChildIndex(Me) + 1 To controls.Count - 1
                If controls(i).Dock = Dock Then Return controls(i)
            Next
            Return Nothing
        End Function

        ' A double click toggles, as the user's way to collapse or expand.
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            Expanded = Not Expanded
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ' TextBoxX.ButtonCustom and ButtonCustom2 keep their settings; no button is drawn.
    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public ReadOnly Property ButtonCustom2 As New InputButtonSettings
    End Class

    ' In eCheckBoxStyle.RadioButton style a CheckBoxX is a radio button: checking it unchecks the other
    ' radio-style CheckBoxX of its parent, and clicking a checked one leaves it checked.
    ' CheckedChangedEx is raised on every change of Checked, also when the code sets it.
    Public Class CheckBoxX
        Inherits CheckBox

        Private m_Style As eCheckBoxStyle = eCheckBoxStyle.CheckBox

        Public Property CheckValue As Object = "Y"

        Public Event CheckedChangedEx As CheckBoxXChangeEventHandler

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return m_Style
            End Get
            Set(value As eCheckBoxStyle)
                m_Style = value
                AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If m_Style = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso m_Style = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each other As Control In Parent.Controls
                    Dim box = TryCast(other, CheckBoxX)
                    If box IsNot Nothing AndAlso box IsNot Me AndAlso box.CheckBoxStyle = eCheckBoxStyle.RadioButton Then box.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckedChangedEx(Me, New CheckBoxXChangeEventArgs(eEventSource.Code))
        End Sub
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Images As ImageList
    End Class

    Public Class ListViewEx
        Inherits ListView
        Public ReadOnly Property Border As New ElementStyle

        ' The column headers are the plain ListView's; nothing to reset.
        Public Sub ResetHeaderHandler()
        End Sub
    End Class

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    ' A captioned group of controls: a GroupBox, which shows Text as its caption.
    Public Class GroupPanel
        Inherits GroupBox
        Public ReadOnly Property Style As New ElementStyle
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
    End Class

    Public Class ReflectionImage
        Inherits PictureBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    ' A slider over 0..100 (Value, ValueChanged come with the TrackBar).
    Public Class Slider
        Inherits TrackBar
        Public Sub New()
            Maximum = 100
            TickStyle = TickStyle.None
        End Sub
    End Class

End Namespace
