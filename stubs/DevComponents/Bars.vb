' Stand-in for DevComponents DotNetBar (WinForms toolkit): the controls that host items. Bar and RibbonBar
' show their Items on a Windows Forms ToolStrip; ContextMenuBar keeps popup items for context menus;
' RibbonControl shows tabs (RibbonTabItem) over their RibbonPanels and a quick-access toolbar.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ' A toolbar: its Items on a ToolStrip.
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}

        Public Sub New()
            Items = New SubItemsCollection(Me, True)
            Controls.Add(Strip)
            Items.BindTo(Strip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        ''' <summary>
        ''' Stretch, Style, DockSide and FadeEffect only keep the values they are given, and nothing
        ''' here reads them. In DotNetBar they set how the bar is laid out, docked and drawn.
        ''' </summary>
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property DockSide As eDockSide = eDockSide.None
        Public Property FadeEffect As Boolean

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 25)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then BaseItem.DropAll(Strip.Items)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' Holds popup items (ButtonItems whose SubItems are the menu) for context menus; never seen itself.
    ' PopupShowing is raised whenever one of its items pops up, before the menu shows.
    Public Class ContextMenuBar
        Inherits Bar

        Public Event PopupShowing As EventHandler

        Public Sub New()
            Visible = False
        End Sub

        ' A right click on control pops item's SubItems up at the mouse.
        Public Sub SetContextMenuEx(control As Control, item As BaseItem)
            If control Is Nothing Then Return
            Dim popup = TryCast(item, PopupItem)
            AddHandler control.MouseUp, Sub(sender As Object, e As MouseEventArgs)
                                            If e.Button = MouseButtons.Right AndAlso popup IsNot Nothing Then popup.Popup(control.PointToScreen(e.Location))
                                        End Sub
        End Sub

        Friend Sub RaisePopupShowing(item As BaseItem, e As EventArgs)
            RaiseEvent PopupShowing(item, e)
        End Sub
    End Class

    ' A captioned group of items on a ribbon panel. ItemClick is raised for every click on a contained item,
    ' sub-items included, with the item as sender; the small button beside the caption raises LaunchDialog.
    Public Class RibbonBar
        Inherits Control

        Private ReadOnly m_Strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .LayoutStyle = ToolStripLayoutStyle.Flow,
                                                         .Renderer = New BorderlessRenderer}
        Private ReadOnly m_Caption As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = SystemColors.GrayText}
        Private ReadOnly m_Launcher As New Label With {.Dock = DockStyle.Right, .Width = 16, .Text = "»", .TextAlign = ContentAlignment.MiddleCenter,
                                                       .Cursor = Cursors.Hand, .Visible = False}
        Private ReadOnly m_Bottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 16}

        Public Event ItemClick As EventHandler
        Public Event LaunchDialog As EventHandler

        Public Sub New()
            Items = New SubItemsCollection(Me, True)
            m_Bottom.Controls.Add(m_Caption)
            m_Bottom.Controls.Add(m_Launcher)
            Controls.Add(m_Strip)
            Controls.Add(m_Bottom)
            AddHandler m_Launcher.Click, Sub() RaiseEvent LaunchDialog(Me, EventArgs.Empty)
            AddHandler m_Strip.LayoutCompleted, Sub() FitWidth()
            Items.BindTo(m_Strip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property ResizeItemsToFit As Boolean

        Public Property Images As ImageList
            Get
                Return m_Strip.ImageList
            End Get
            Set(value As ImageList)
                m_Strip.ImageList = value
            End Set
        End Property

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 90)
            End Get
        End Property

        Public Sub RecalcLayout()
            m_Strip.PerformLayout()
            FitWidth()
        End Sub

        Friend Sub RaiseItemClick(item As BaseItem)
            RaiseEvent ItemClick(item, EventArgs.Empty)
        End Sub

        ' The bar is as wide as its items (and caption) need.
        Private Sub FitWidth()
            If Dock = DockStyle.Fill OrElse Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then Return
            Dim captionWidth = TextRenderer.MeasureText(Text, m_Caption.Font).Width + If(m_Launcher.Visible, m_Launcher.Width, 0) + 8
            Dim width = Math.Max(captionWidth, ItemsWidth())
            If width <> Me.Width Then Me.Width = width
        End Sub

        ' The items flow in rows; the bar takes the narrowest width at which the rows fit its height.
        Private Function ItemsWidth() As Integer
            Dim sizes = m_Strip.Items.Cast(Of ToolStripItem).Where(Function(i) i.Available).
                Select(Function(i) i.GetPreferredSize(Size.Empty) + i.Margin.Size).ToList()
            If sizes.Count = 0 Then Return 0
            Dim rowHeight = sizes.Max(Function(s) s.Height)
            Dim rows = Math.Max(1, (ClientSize.Height - m_Bottom.Height - m_Strip.Padding.Vertical) \ Math.Max(1, rowHeight))
            Dim extra = m_Strip.Padding.Horizontal + 4
            Dim width = Math.Max(sizes.Max(Function(s) s.Width), sizes.Sum(Function(s) s.Width) \ rows)
            Do
                Dim used = 1, x = 0
                For Each s In sizes
                    If x > 0 AndAlso x + s.Width > width Then used += 1 : x = 0
                    x += s.Width
                Next
                If used <= rows Then Return width + extra
                width += 8
            Loop
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            m_Caption.Text = Text
            FitWidth()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            m_Launcher.Visible = LaunchDialogEvent IsNot Nothing
            FitWidth()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then BaseItem.DropAll(m_Strip.Items)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' The page of a ribbon tab. RibbonBars on it that are not docked stand side by side, in the order
    ' they were added, so hiding one closes the gap.
    Public Class RibbonPanel
        Inherits Panel

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim x = Padding.Left + 2
            For Each child As Control In Controls
                If child.Dock <> DockStyle.None OrElse Not child.Visible Then Continue For
                child.SetBounds(x, Padding.Top + 2, child.Width, Math.Max(20, ClientSize.Height - Padding.Vertical - 4))
                x += child.Width + 3
            Next
            Invalidate()
        End Sub

        ' A line after each bar parts it from the next.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each child As Control In Controls
                If child.Visible AndAlso TypeOf child Is RibbonBar Then e.Graphics.DrawLine(SystemPens.ControlDark, child.Right + 1, child.Top + 2, child.Right + 1, child.Bottom - 3)
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.VisibleChanged, Sub() PerformLayout()
            AddHandler e.Control.SizeChanged, Sub() PerformLayout()
        End Sub
    End Class

    ' The strings the ribbon shows (its quick-access toolbar menu and customize dialog).
    Public Class RibbonLocalization
        Public Property MaximizeRibbonText As String = "&Maximize the Ribbon"
        Public Property MinimizeRibbonText As String = "Mi&nimize the Ribbon"
        Public Property QatAddItemText As String = "&Add to Quick Access Toolbar"
        Public Property QatCustomizeMenuLabel As String = "Customize Quick Access Toolbar"
        Public Property QatCustomizeText As String = "&Customize Quick Access Toolbar..."
        Public Property QatDialogAddButton As String = "&Add >>"
        Public Property QatDialogCancelButton As String = "Cancel"
        Public Property QatDialogCaption As String = "Customize Quick Access Toolbar"
        Public Property QatDialogCategoriesLabel As String = "&Choose commands from:"
        Public Property QatDialogOkButton As String = "OK"
        Public Property QatDialogPlacementCheckbox As String = "&Place Quick Access Toolbar below the Ribbon"
        Public Property QatDialogRemoveButton As String = "&Remove"
        Public Property QatPlaceAboveRibbonText As String = "&Place Quick Access Toolbar above the Ribbon"
        Public Property QatPlaceBelowRibbonText As String = "&Place Quick Access Toolbar below the Ribbon"
        Public Property QatRemoveItemText As String = "&Remove from Quick Access Toolbar"
    End Class

    ' The ribbon: the quick-access toolbar on top, then the tab headers (Items, RibbonTabItems), then the
    ' selected tab's RibbonPanel. Expanded = False hides the panels. QatLayout is "0," followed by the
    ' Names of the quick-access items, comma separated.
    Public Class RibbonControl
        Inherits Control

        Private ReadOnly m_Qat As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        Private ReadOnly m_Tabs As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        Private ReadOnly m_Customize As New ToolStripDropDownButton With {.Alignment = ToolStripItemAlignment.Right, .Text = "▾", .ShowDropDownArrow = False}
        Private m_Expanded As Boolean = True
        Private m_ExpandedHeight As Integer
        Private m_Selecting As Boolean
        Private m_Localized As Boolean

        Public Event LocalizeString As LocalizeEventHandler
        ''' <summary>
        ''' This event is never raised here. When Expanded is False the stub hides the panels and
        ''' never pops one up. In DotNetBar, clicking a tab of a collapsed ribbon shows its panel as
        ''' a popup, and this event comes before that popup closes.
        ''' </summary>
        Public Event BeforeRibbonPanelPopupClose As RibbonPopupCloseEventHandler

        Public Sub New()
            Items = New SubItemsCollection(Me, True)
            QuickToolbarItems = New SubItemsCollection(Me, False)
            QatFrequentCommands = New SubItemsCollection(Me, False)
            Controls.Add(m_Tabs)
            Controls.Add(m_Qat)
            m_Qat.Items.Add(m_Customize)
            AddHandler m_Customize.DropDownOpening, Sub() FillCustomizeMenu()
            m_Customize.DropDownItems.Add("-")
            Items.BindTo(m_Tabs)
            QuickToolbarItems.BindTo(m_Qat)
            AddHandler Items.ItemAdded, Sub(item, before)
                                            If SelectedRibbonTabItem Is Nothing AndAlso TypeOf item Is RibbonTabItem Then SelectTab(DirectCast(item, RibbonTabItem))
                                        End Sub
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public ReadOnly Property QuickToolbarItems As SubItemsCollection
        Public ReadOnly Property QatFrequentCommands As SubItemsCollection
        Public ReadOnly Property SystemText As New RibbonLocalization
        Private m_ColorTable As Rendering.eOffice2007ColorScheme = Rendering.eOffice2007ColorScheme.Blue

        ' The scheme's colour goes to the form that holds the ribbon (or to the ribbon alone).
        Public Property Office2007ColorTable As Rendering.eOffice2007ColorScheme
            Get
                Return m_ColorTable
            End Get
            Set(value As Rendering.eOffice2007ColorScheme)
                m_ColorTable = value
                RibbonPredefinedColorSchemes.Paint(If(FindForm(), CType(Me, Control)), RibbonPredefinedColorSchemes.SchemeColor(value))
            End Set
        End Property

        ' True once the user has changed the quick-access toolbar.
        Public Property QatLayoutChanged As Boolean

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(600, 150)
            End Get
        End Property

        Friend ReadOnly Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return Items.OfType(Of RibbonTabItem).FirstOrDefault(Function(t) t.Checked)
            End Get
        End Property

        Public Property QatLayout As String
            Get
                Dim names = QuickToolbarItems.Where(Function(i) i.Name <> "" AndAlso Not IsFixedQatItem(i)).Select(Function(i) i.Name)
                Return String.Join(",", New String() {"0"}.Concat(names))
            End Get
            Set(value As String)
                Dim all = AllItems()
                For Each item In QuickToolbarItems.Where(Function(i) Not IsFixedQatItem(i))
                    QuickToolbarItems.Remove(item)
                Next
                For Each itemName In If(value, "").Split(","c).Skip(1)
                    Dim item = all.FirstOrDefault(Function(i) i.Name = itemName.Trim())
                    If item IsNot Nothing AndAlso Not QuickToolbarItems.Contains(item) Then QuickToolbarItems.Add(item)
                Next
            End Set
        End Property

        ' The start button and the customize item stay on the quick-access toolbar, outside QatLayout.
        Private Shared Function IsFixedQatItem(item As BaseItem) As Boolean
            Return TypeOf item Is Office2007StartButton OrElse TypeOf item Is QatCustomizeItem
        End Function

        Public Property Expanded As Boolean
            Get
                Return m_Expanded
            End Get
            Set(value As Boolean)
                If value = m_Expanded Then Return
                m_Expanded = value
                If Not value Then
                    m_ExpandedHeight = Height
                    Height = m_Qat.Height + m_Tabs.Height + 2
                ElseIf m_ExpandedHeight > 0 Then
                    Height = m_ExpandedHeight
                End If
                UpdatePanels()
            End Set
        End Property

        Public Sub RecalcLayout()
            For Each panel In Controls.OfType(Of RibbonPanel)()
                For Each bar In panel.Controls.OfType(Of RibbonBar)()
                    bar.RecalcLayout()
                Next
                panel.PerformLayout()
            Next
            PerformLayout()
        End Sub

        Friend Sub SelectTab(tab As RibbonTabItem)
            If m_Selecting Then Return
            m_Selecting = True
            Try
                For Each other In Items.OfType(Of RibbonTabItem)()
                    other.Checked = (other Is tab)
                Next
            Finally
                m_Selecting = False
            End Try
            UpdatePanels()
        End Sub

        Private Sub UpdatePanels()
            Dim selected = SelectedRibbonTabItem
            For Each panel In Controls.OfType(Of RibbonPanel)()
                Dim show = m_Expanded AndAlso selected IsNot Nothing AndAlso selected.Panel Is panel
                If panel.Visible <> show Then panel.Visible = show
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is RibbonPanel Then
                e.Control.Dock = DockStyle.Fill
                e.Control.BringToFront()
                UpdatePanels()
            End If
        End Sub

        ' LocalizeString is raised once, when the ribbon is first shown.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Not m_Localized Then
                m_Localized = True
                ' The event is raised once, with new args whose contents are never read
                ' afterwards. DotNetBar raises it for each string key and shows the text a handler
                ' supplies.
                RaiseEvent LocalizeString(Me, New LocalizeEventArgs)
            End If
            m_Customize.ToolTipText = SystemText.QatCustomizeMenuLabel
            If SelectedRibbonTabItem Is Nothing Then
                Dim first = Items.OfType(Of RibbonTabItem).FirstOrDefault()
                If first IsNot Nothing Then SelectTab(first)
            End If
            UpdatePanels()
        End Sub

        ' Every item of the ribbon, its bars and its quick-access lists, to any depth.
        Private Function AllItems() As List(Of BaseItem)
            Dim list As New List(Of BaseItem)
            Dim addTree As Action(Of IEnumerable(Of BaseItem)) = Nothing
            addTree = Sub(items)
                          For Each item In items
                              If list.Contains(item) Then Continue For
                              list.Add(item)
                              addTree(item.SubItems)
                          Next
                      End Sub
            addTree(QuickToolbarItems)
            addTree(QatFrequentCommands)
            addTree(Items)
            Dim addControls As Action(Of Control) = Nothing
            addControls = Sub(parent)
                              For Each child As Control In parent.Controls
                                  If TypeOf child Is RibbonBar Then addTree(DirectCast(child, RibbonBar).Items)
                                  If TypeOf child Is Bar Then addTree(DirectCast(child, Bar).Items)
                                  addControls(child)
                              Next
                          End Sub
            addControls(Me)
            Return list
        End Function

        ' The quick-access toolbar's menu: the frequent commands to tick on or off, customize, minimize.
        Private Sub FillCustomizeMenu()
            BaseItem.DropAll(m_Customize.DropDownItems)
            m_Customize.DropDownItems.Clear()
            m_Customize.DropDownItems.Add(New ToolStripMenuItem(SystemText.QatCustomizeMenuLabel) With {.Font = New Font(Font, FontStyle.Bold), .Enabled = False})
            For Each item In QatFrequentCommands
                Dim command = item
                Dim entry As New ToolStripMenuItem(If(command.Text <> "", command.Text, command.Name)) With {.Checked = QuickToolbarItems.Contains(command)}
                AddHandler entry.Click, Sub()
                                            If QuickToolbarItems.Contains(command) Then QuickToolbarItems.Remove(command) Else QuickToolbarItems.Add(command)
                                            QatLayoutChanged = True
                                        End Sub
                m_Customize.DropDownItems.Add(entry)
            Next
            m_Customize.DropDownItems.Add(New ToolStripSeparator)
            m_Customize.DropDownItems.Add(SystemText.QatCustomizeText, Nothing, Sub() ShowQatCustomizeDialog())
            m_Customize.DropDownItems.Add(If(m_Expanded, SystemText.MinimizeRibbonText, SystemText.MaximizeRibbonText), Nothing, Sub() Expanded = Not Expanded)
        End Sub

        ' A small dialog: the ribbon's named commands on the left, the quick-access toolbar on the right.
        Public Sub ShowQatCustomizeDialog()
            Using dialog As New Form With {.Text = SystemText.QatDialogCaption, .FormBorderStyle = FormBorderStyle.FixedDialog,
                                           .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False,
                                           .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(470, 330)}
                Dim label As New Label With {.Text = SystemText.QatDialogCategoriesLabel, .Location = New Point(10, 10), .AutoSize = True}
                Dim available As New ListBox With {.Location = New Point(10, 30), .Size = New Size(180, 230)}
                Dim chosen As New ListBox With {.Location = New Point(280, 30), .Size = New Size(180, 230)}
                Dim add As New Button With {.Text = SystemText.QatDialogAddButton, .Location = New Point(195, 100), .Size = New Size(80, 25)}
                Dim remove As New Button With {.Text = SystemText.QatDialogRemoveButton, .Location = New Point(195, 135), .Size = New Size(80, 25)}
                ' The checkbox is always disabled, so this dialog cannot move the quick-access
                ' toolbar below the ribbon. DotNetBar's dialog does allow that.
                Dim placement As New CheckBox With {.Text = SystemText.QatDialogPlacementCheckbox, .Location = New Point(10, 268), .AutoSize = True, .Enabled = False}
                Dim ok As New Button With {.Text = SystemText.QatDialogOkButton, .Location = New Point(300, 295), .DialogResult = DialogResult.OK}
                Dim cancel As New Button With {.Text = SystemText.QatDialogCancelButton, .Location = New Point(385, 295), .DialogResult = DialogResult.Cancel}
                dialog.Controls.AddRange(New Control() {label, available, chosen, add, remove, placement, ok, cancel})
                dialog.AcceptButton = ok
                dialog.CancelButton = cancel
                For Each item In AllItems()
                    If item.Name = "" OrElse TypeOf item Is RibbonTabItem OrElse TypeOf item Is ItemContainer OrElse IsFixedQatItem(item) Then Continue For
                    ' A hosted control can be shown in one place only; it stays on its ribbon bar.
                    If TypeOf item Is HostedControlItem Then Continue For
                    If QuickToolbarItems.Contains(item) Then Continue For
                    available.Items.Add(New QatEntry(item))
                Next
                For Each item In QuickToolbarItems.Where(Function(i) Not IsFixedQatItem(i))
                    chosen.Items.Add(New QatEntry(item))
                Next
                AddHandler add.Click, Sub()
                                          Dim entry = available.SelectedItem
                                          If entry Is Nothing Then Return
                                          available.Items.Remove(entry)
                                          chosen.Items.Add(entry)
                                      End Sub
                AddHandler remove.Click, Sub()
                                             Dim entry = chosen.SelectedItem
                                             If entry Is Nothing Then Return
                                             chosen.Items.Remove(entry)
                                             available.Items.Add(entry)
                                         End Sub
                If dialog.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                For Each item In QuickToolbarItems.Where(Function(i) Not IsFixedQatItem(i))
                    QuickToolbarItems.Remove(item)
                Next
                For Each entry As QatEntry In chosen.Items
                    QuickToolbarItems.Add(entry.Item)
                Next
                QatLayoutChanged = True
            End Using
        End Sub

        Private Class QatEntry
            Public ReadOnly Item As BaseItem
            Public Sub New(item As BaseItem)
                Me.Item = item
            End Sub
            Public Overrides Function ToString() As String
                Return If(Item.Text <> "", Item.Text.Replace("&", ""), Item.Name)
            End Function
        End Class

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                BaseItem.DropAll(m_Tabs.Items)
                BaseItem.DropAll(m_Qat.Items)
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
