' Stand-in for DevComponents DotNetBar (WinForms toolkit): tabs. TabStrip is a row of tab headers (TabItem)
' drawn by itself; with MdiForm set it shows one tab per MDI child of that form. TabControl is a TabStrip
' over pages (TabControlPanel, a TabItem's AttachedControl) of which the selected tab's page is shown.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A TabsCollection keeps a strip's tabs in order. On each add or remove it sets the tab's
    ''' Strip back-reference and calls the strip's OnTabAdded or OnTabRemoved, which pick a selected
    ''' tab and then call RefreshTabs. RefreshTabs measures each header (at most 200 pixels, cut to
    ''' an equal share of at least 40 when the row overflows) into rectangles that OnPaint draws and
    ''' HitTest searches. Every selection change ends in SetSelected, which raises
    ''' SelectedTabChanged only when the tab differs from the current one and is not Nothing; an
    ''' out-of-range SelectedTabIndex is held until an add, made while no tab is selected, reaches
    ''' it. With MdiForm set, SyncMdiTabs runs on MDI child activation, on controls added to the
    ''' form and on controls added to or removed from its MdiClient: it drops tabs of closed
    ''' children, adds tabs for new ones and selects the active child's tab, while TabControl docks
    ''' its strip on top and shows only the selected tab's AttachedControl.
    ''' </summary>
    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly OldTab As TabItem
        Public ReadOnly NewTab As TabItem
        Public ReadOnly EventSource As eEventSource
        Public Sub New(oldTab As TabItem, newTab As TabItem, source As eEventSource)
            Me.OldTab = oldTab
            Me.NewTab = newTab
            EventSource = source
        End Sub
    End Class
    Public Delegate Sub TabStripTabChangedEventHandler(sender As Object, e As TabStripTabChangedEventArgs)

    ' A tab header; disposing it removes the tab.
    Public Class TabItem
        Inherits Component

        Private m_Text As String = ""
        Private m_Icon As Icon
        Private m_IconImage As Image
        Private m_Image As Image
        Friend Strip As TabStrip
        Friend MdiChild As Form

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Tooltip As String = ""
        Public Property AttachedControl As Control

        ' The header's own colours, a gradient from BackColor to BackColor2 (Empty: the strip's colours).
        Private m_BackColor As Color = Color.Empty
        Private m_BackColor2 As Color = Color.Empty
        Public Property BackColor As Color
            Get
                Return m_BackColor
            End Get
            Set(value As Color)
                m_BackColor = value
                Changed()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return m_BackColor2
            End Get
            Set(value As Color)
                m_BackColor2 = value
                Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = If(value, "")
                Changed()
            End Set
        End Property

        ' A copy of the icon is kept: callers may dispose theirs after setting it.
        Public Property Icon As Icon
            Get
                Return m_Icon
            End Get
            Set(value As Icon)
                m_Icon = Nothing
                m_IconImage = Nothing
                If value IsNot Nothing Then
                    Try
                        m_IconImage = New Bitmap(value.ToBitmap(), 16, 16)
                    Catch ex As Exception
                    End Try
                    Try
                        m_Icon = DirectCast(value.Clone(), Icon)
                    Catch ex As Exception
                        m_Icon = value
                    End Try
                End If
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
                Changed()
            End Set
        End Property

        Friend ReadOnly Property Picture As Image
            Get
                Return If(m_IconImage, m_Image)
            End Get
        End Property

        Private Sub Changed()
            If Strip IsNot Nothing Then Strip.RefreshTabs()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Strip IsNot Nothing Then Strip.Tabs.Remove(Me)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class TabsCollection
        Implements IEnumerable(Of TabItem)

        Private ReadOnly m_List As New List(Of TabItem)
        Private ReadOnly m_Strip As TabStrip

        Friend Sub New(strip As TabStrip)
            m_Strip = strip
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As TabItem
            Get
                Return m_List(index)
            End Get
        End Property

        Public Function Add(tab As TabItem) As Integer
            If tab.Strip IsNot Nothing AndAlso tab.Strip IsNot m_Strip Then tab.Strip.Tabs.Remove(tab)
            If Not m_List.Contains(tab) Then m_List.Add(tab)
            tab.Strip = m_Strip
            m_Strip.OnTabAdded(tab)
            Return m_List.IndexOf(tab)
        End Function

        Public Sub Remove(tab As TabItem)
            Dim index = m_List.IndexOf(tab)
            If index >= 0 Then RemoveAt(index)
        End Sub

        Public Sub RemoveAt(index As Integer)
            Dim tab = m_List(index)
            m_List.RemoveAt(index)
            tab.Strip = Nothing
            m_Strip.OnTabRemoved(tab, index)
        End Sub

        Public Function Contains(tab As TabItem) As Boolean
            Return m_List.Contains(tab)
        End Function

        Public Function IndexOf(tab As TabItem) As Integer
            Return m_List.IndexOf(tab)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of TabItem) Implements IEnumerable(Of TabItem).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ' A row of tabs. SelectedTabChanged is raised after a tab becomes the selected one (with MdiForm, after
    ' its child is activated). The strip raises the usual Control events (DoubleClick, MouseClick, drag...).
    Public Class TabStrip
        Inherits Control

        Private m_Selected As TabItem
        Private m_PendingIndex As Integer = -1
        Private m_Mdi As Form
        Private m_Client As MdiClient
        Private ReadOnly m_Bounds As New List(Of Rectangle)
        Private ReadOnly m_Tip As New ToolTip
        Private m_TipTab As TabItem

        Public Event SelectedTabChanged As TabStripTabChangedEventHandler

        Public Sub New()
            Tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Tabs As TabsCollection
        Friend SelectedTabFont As Font

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(300, 26)
            End Get
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return m_Selected
            End Get
            Set(value As TabItem)
                If value Is Nothing OrElse Not Tabs.Contains(value) Then Return
                If value.MdiChild IsNot Nothing AndAlso m_Mdi IsNot Nothing AndAlso m_Mdi.ActiveMdiChild IsNot value.MdiChild Then
                    value.MdiChild.Activate()
                End If
                SetSelected(value, eEventSource.Code)
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return Tabs.IndexOf(m_Selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Tabs.Count Then
                    SelectedTab = Tabs(value)
                Else
                    m_PendingIndex = value
                End If
            End Set
        End Property

        ' The tab at a point of the strip (client coordinates), or Nothing.
        Public Function HitTest(x As Integer, y As Integer) As TabItem
            For i = 0 To Math.Min(m_Bounds.Count, Tabs.Count) - 1
                If m_Bounds(i).Contains(x, y) Then Return Tabs(i)
            Next
            Return Nothing
        End Function

        Private Sub SetSelected(tab As TabItem, source As eEventSource)
            If tab Is m_Selected Then Return
            Dim old = m_Selected
            m_Selected = tab
            Invalidate()
            If tab IsNot Nothing Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old, tab, source))
        End Sub

        Friend Sub OnTabAdded(tab As TabItem)
            If m_Selected Is Nothing Then
                If m_PendingIndex >= 0 AndAlso m_PendingIndex < Tabs.Count Then
                    SetSelected(Tabs(m_PendingIndex), eEventSource.Code)
                    m_PendingIndex = -1
                ElseIf m_PendingIndex < 0 AndAlso tab.MdiChild Is Nothing Then
                    SetSelected(tab, eEventSource.Code)
                End If
            End If
            RefreshTabs()
        End Sub

        Friend Sub OnTabRemoved(tab As TabItem, index As Integer)
            If tab Is m_Selected Then
                m_Selected = Nothing
                If m_Mdi IsNot Nothing AndAlso m_Mdi.ActiveMdiChild IsNot Nothing Then
                    Dim active = Tabs.FirstOrDefault(Function(t) t.MdiChild Is m_Mdi.ActiveMdiChild)
                    If active IsNot Nothing Then SetSelected(active, eEventSource.Code)
                ElseIf Tabs.Count > 0 Then
                    SelectedTab = Tabs(Math.Min(index, Tabs.Count - 1))
                End If
            End If
            RefreshTabs()
        End Sub

        Friend Sub RefreshTabs()
            m_Bounds.Clear()
            If Tabs.Count = 0 Then Invalidate() : Return
            Dim widths = Tabs.Select(Function(t) Math.Min(200, TextRenderer.MeasureText(t.Text, Font).Width + 14 + If(t.Picture IsNot Nothing, 20, 0))).ToList()
            Dim available = ClientSize.Width - 4
            Dim total = widths.Sum()
            If total > available AndAlso available > 0 Then
                Dim each1 = Math.Max(40, available \ Tabs.Count)
                widths = widths.Select(Function(w) Math.Min(w, each1)).ToList()
            End If
            Dim x = 2
            For Each w In widths
                m_Bounds.Add(New Rectangle(x, 2, w, Math.Max(10, ClientSize.Height - 2)))
                x += w + 1
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            RefreshTabs()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            RefreshTabs()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.Clear(SystemColors.Control)
            g.DrawLine(SystemPens.ControlDark, 0, ClientSize.Height - 1, ClientSize.Width, ClientSize.Height - 1)
            For i = 0 To Math.Min(m_Bounds.Count, Tabs.Count) - 1
                Dim tab = Tabs(i)
                Dim r = m_Bounds(i)
                Dim selected = tab Is m_Selected
                g.FillRectangle(If(selected, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                If Not tab.BackColor.IsEmpty AndAlso r.Height > 0 Then
                    Using b As New Drawing2D.LinearGradientBrush(r, tab.BackColor, If(tab.BackColor2.IsEmpty, tab.BackColor, tab.BackColor2), Drawing2D.LinearGradientMode.Vertical)
                        g.FillRectangle(b, r)
                    End Using
                End If
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                If selected Then g.DrawLine(SystemPens.Window, r.X + 1, r.Bottom - 1, r.Right - 2, r.Bottom - 1)
                Dim textLeft = r.X + 6
                If tab.Picture IsNot Nothing Then
                    g.DrawImage(tab.Picture, r.X + 4, r.Y + (r.Height - 16) \ 2, 16, 16)
                    textLeft += 20
                End If
                Dim font = If(selected AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Me.Font)
                TextRenderer.DrawText(g, tab.Text, font, New Rectangle(textLeft, r.Y, r.Right - textLeft - 2, r.Height), ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                Dim tab = HitTest(e.X, e.Y)
                If tab IsNot Nothing Then SelectedTab = tab
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim tab = HitTest(e.X, e.Y)
            If tab IsNot m_TipTab Then
                m_TipTab = tab
                m_Tip.SetToolTip(Me, If(tab Is Nothing, "", If(tab.Tooltip <> "", tab.Tooltip, tab.Text)))
            End If
        End Sub

        ' ---- MDI tabs ----

        ' The form whose MDI children are shown as tabs: a tab per child (Text and Icon follow the child);
        ' selecting a tab activates its child, a closed child loses its tab.
        Public Property MdiForm As Form
            Get
                Return m_Mdi
            End Get
            Set(value As Form)
                If m_Mdi IsNot Nothing Then
                    RemoveHandler m_Mdi.MdiChildActivate, AddressOf MdiChanged
                    RemoveHandler m_Mdi.ControlAdded, AddressOf MdiChanged
                End If
                m_Mdi = value
                If value IsNot Nothing Then
                    AddHandler value.MdiChildActivate, AddressOf MdiChanged
                    AddHandler value.ControlAdded, AddressOf MdiChanged
                    SyncMdiTabs()
                End If
            End Set
        End Property

        Private Sub MdiChanged(sender As Object, e As EventArgs)
            SyncMdiTabs()
        End Sub

        Private Sub SyncMdiTabs()
            If m_Mdi Is Nothing Then Return
            Dim client = m_Mdi.Controls.OfType(Of MdiClient)().FirstOrDefault()
            If client IsNot Nothing AndAlso client IsNot m_Client Then
                m_Client = client
                AddHandler client.ControlAdded, AddressOf MdiChanged
                AddHandler client.ControlRemoved, AddressOf MdiChanged
            End If
            Dim children = m_Mdi.MdiChildren
            For Each oldTab In Tabs
                If oldTab.MdiChild IsNot Nothing AndAlso (oldTab.MdiChild.IsDisposed OrElse Not children.Contains(oldTab.MdiChild)) Then Tabs.Remove(oldTab)
            Next
            For Each child In children
                If child.IsDisposed OrElse Tabs.Any(Function(t) t.MdiChild Is child) Then Continue For
                Dim newTab As New TabItem With {.Text = child.Text}
                newTab.MdiChild = child
                newTab.Icon = child.Icon
                Dim form = child
                AddHandler form.TextChanged, Sub() newTab.Text = form.Text
                AddHandler form.FormClosed, Sub() Tabs.Remove(newTab)
                Tabs.Add(newTab)
            Next
            Dim active = m_Mdi.ActiveMdiChild
            If active IsNot Nothing Then
                Dim activeTab = Tabs.FirstOrDefault(Function(t) t.MdiChild Is active)
                If activeTab IsNot Nothing Then
                    If activeTab.Icon Is Nothing OrElse activeTab IsNot m_Selected Then activeTab.Icon = active.Icon
                    SetSelected(activeTab, eEventSource.Code)
                End If
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                MdiForm = Nothing
                m_Tip.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' Tabs over pages: the selected tab's AttachedControl (a TabControlPanel) fills the control.
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_Strip As New TabStrip With {.Dock = DockStyle.Top}

        Public Sub New()
            Controls.Add(m_Strip)
            AddHandler m_Strip.SelectedTabChanged, Sub() ShowSelected()
        End Sub

        Public ReadOnly Property Tabs As TabsCollection
            Get
                Return m_Strip.Tabs
            End Get
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return m_Strip.SelectedTab
            End Get
            Set(value As TabItem)
                m_Strip.SelectedTab = value
                ShowSelected()
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return m_Strip.SelectedTabIndex
            End Get
            Set(value As Integer)
                m_Strip.SelectedTabIndex = value
                ShowSelected()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return m_Strip.SelectedTabFont
            End Get
            Set(value As Font)
                m_Strip.SelectedTabFont = value
            End Set
        End Property

        ''' <summary>
        ''' In this stub CanReorderTabs, TabLayoutType and Style are only stored. Tabs cannot be
        ''' dragged into a new order, always sit in one row and look the same whatever the style,
        ''' whereas in DotNetBar these settings change reordering, layout and appearance.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType = eTabLayoutType.FitContainer
        Public Property Style As eTabStripStyle = eTabStripStyle.Office2007Document

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 200)
            End Get
        End Property

        ' A new tab with an empty page.
        Public Function CreateTab(text As String) As TabItem
            Dim tab As New TabItem With {.Text = text}
            Dim panel As New TabControlPanel With {.TabItem = tab}
            tab.AttachedControl = panel
            Controls.Add(panel)
            Tabs.Add(tab)
            ShowSelected()
            Return tab
        End Function

        Private Sub ShowSelected()
            Dim selected = m_Strip.SelectedTab
            For Each child As Control In Controls
                If child Is m_Strip Then Continue For
                Dim show = selected IsNot Nothing AndAlso selected.AttachedControl Is child
                If child.Visible <> show Then child.Visible = show
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is m_Strip Then Return
            e.Control.Dock = DockStyle.Fill
            e.Control.BringToFront()
            ShowSelected()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If m_Strip.SelectedTab Is Nothing AndAlso Tabs.Count > 0 Then m_Strip.SelectedTab = Tabs(0)
            ShowSelected()
            PerformLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelected()
        End Sub
    End Class

    ' A page of a TabControl.
    Public Class TabControlPanel
        Inherits Panel

        Public Property TabItem As TabItem
        Public ReadOnly Property Style As New ItemStyle
    End Class

End Namespace
