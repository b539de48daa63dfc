' Stand-in for DevComponents DotNetBar (WinForms toolkit): its item model. Items are Components that their
' hosts (Bar, RibbonBar, ContextMenuBar, the ribbon's tabs and quick-access toolbar, popups) show as Windows
' Forms ToolStrip items, the item's "views". An item keeps all its views in step when its Text, Image,
' Enabled, Visible, Checked or SubItems change. Clicking a view raises the item's Click with the item as sender.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class BaseItem
        Inherits Component

        Private m_Text As String = ""
        Private m_Visible As Boolean = True
        Private m_Enabled As Boolean = True
        Private m_Tooltip As String = ""

        ' The ToolStrip items that show this item (a ToolStripSeparator of BeginGroup is one of them too).
        Friend ReadOnly Views As New List(Of ToolStripItem)
        ' The collection whose owner is this item's parent (a BaseItem or a host control).
        Friend OwnerCollection As SubItemsCollection

        Public Event Click As EventHandler
        Public Event GotFocus As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me, True)
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property BeginGroup As Boolean
        Public Property Displayed As Boolean

        Public Overridable Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = If(value, "")
                SyncViews()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                SyncViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value
                SyncViews()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return m_Tooltip
            End Get
            Set(value As String)
                m_Tooltip = If(value, "")
                SyncViews()
            End Set
        End Property

        ' The item that holds this one in its SubItems, if any.
        Friend ReadOnly Property Parent As BaseItem
            Get
                If OwnerCollection Is Nothing Then Return Nothing
                Return TryCast(OwnerCollection.Owner, BaseItem)
            End Get
        End Property

        ' The control (Bar, RibbonBar, ContextMenuBar...) whose Items hold this item or one of its parents.
        Friend ReadOnly Property ContainerControl As Control
            Get
                Dim item As BaseItem = Me
                Do While item.Parent IsNot Nothing
                    item = item.Parent
                Loop
                If item.OwnerCollection Is Nothing Then Return Nothing
                Return TryCast(item.OwnerCollection.Owner, Control)
            End Get
        End Property

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
            Dim bar = TryCast(ContainerControl, RibbonBar)
            If bar IsNot Nothing Then bar.RaiseItemClick(Me)
        End Sub

        Protected Overridable Sub OnGotFocus(e As EventArgs)
            RaiseEvent GotFocus(Me, e)
        End Sub

        Friend Sub RaiseGotFocus()
            OnGotFocus(EventArgs.Empty)
        End Sub

        ' Disposing an item takes it out of its parent's SubItems and off the screen.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If OwnerCollection IsNot Nothing AndAlso OwnerCollection.Contains(Me) Then OwnerCollection.Remove(Me)
                For Each view In Views.ToArray()
                    DropView(view)
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' ---- views ----

        ' A new ToolStrip item for this item: for a toolbar (inMenu False) or a drop-down menu (inMenu True).
        Protected Overridable Function MakeView(inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem
            Return New ToolStripLabel
        End Function

        ' Copies the item's state onto one of its views.
        Protected Overridable Sub UpdateView(view As ToolStripItem)
            view.Text = m_Text
            view.Enabled = m_Enabled
            view.ToolTipText = If(m_Tooltip <> "", m_Tooltip, Nothing)
        End Sub

        ' True when a toolbar view no longer has the right kind (e.g. a button that got sub-items).
        Protected Overridable Function NeedsNewView(view As ToolStripItem) As Boolean
            Return False
        End Function

        ' A view that is not disposed when dropped (a hosted control the item keeps).
        Protected Overridable Function KeepsView(view As ToolStripItem) As Boolean
            Return False
        End Function

        Friend Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim view = MakeView(inMenu)
            view.Tag = Me
            If Not Views.Contains(view) Then Views.Add(view)
            view.Available = ShownVisible()
            UpdateView(view)
            Return view
        End Function

        ' Visible, and not inside a hidden ItemContainer (whose items stand in their host's strip).
        Friend Function ShownVisible() As Boolean
            Dim container = TryCast(Parent, ItemContainer)
            Return m_Visible AndAlso (container Is Nothing OrElse container.ShownVisible())
        End Function

        Friend Overridable Sub SyncViews()
            For Each view In Views.ToArray()
                If Not TypeOf view Is GroupEnd Then view.Available = ShownVisible()
                If Not TypeOf view Is ToolStripSeparator Then UpdateView(view)
            Next
        End Sub

        ' The collections that show the sub-items.
        Friend Overridable Function ChildTargets() As List(Of ChildTarget)
            Dim list As New List(Of ChildTarget)
            For Each view In Views
                If TypeOf view Is GroupEnd Then
                    If view.Owner IsNot Nothing Then list.Add(New ChildTarget(view.Owner.Items, TypeOf view.Owner Is ToolStripDropDown, view))
                ElseIf TypeOf view Is ToolStripDropDownItem Then
                    list.Add(New ChildTarget(DirectCast(view, ToolStripDropDownItem).DropDownItems, True, Nothing))
                End If
            Next
            Return list
        End Function

        Friend Sub OnSubItemAdded(child As BaseItem, before As BaseItem)
            ' Views replaced here are built with all sub-items already, so only the others get the child.
            Dim targets = ChildTargets()
            ReplaceStaleViews()
            For Each target In targets
                AddChildView(target.Items, child, target.InMenu, before, target.EndView)
            Next
        End Sub

        Friend Sub OnSubItemRemoved(child As BaseItem)
            For Each target In ChildTargets()
                DropViews(target.Items, child)
            Next
            ReplaceStaleViews()
        End Sub

        Private Sub ReplaceStaleViews()
            For Each view In Views.ToArray()
                If TypeOf view Is ToolStripSeparator OrElse Not NeedsNewView(view) Then Continue For
                Dim owner = view.Owner
                If owner IsNot Nothing Then
                    Dim newView = CreateView(False)
                    owner.Items.Insert(owner.Items.IndexOf(view), newView)
                    FillChildren(newView)
                End If
                DropView(view)
            Next
        End Sub

        ' Shows the sub-items in a new view (placed already).
        Private Sub FillChildren(view As ToolStripItem)
            If TypeOf view Is GroupEnd Then
                If view.Owner Is Nothing Then Return
                For Each child In SubItems
                    AddChildView(view.Owner.Items, child, TypeOf view.Owner Is ToolStripDropDown, Nothing, view)
                Next
            ElseIf TypeOf view Is ToolStripDropDownItem Then
                For Each child In SubItems
                    AddChildView(DirectCast(view, ToolStripDropDownItem).DropDownItems, child, True, Nothing, Nothing)
                Next
            End If
        End Sub

        Private Function IsWithin(item As BaseItem) As Boolean
            Dim current = Me
            Do While current IsNot Nothing
                If current Is item Then Return True
                current = current.Parent
            Loop
            Return False
        End Function

        ' Shows child in target: before the first view of the item "before", else before endView, else at the end.
        Friend Shared Sub AddChildView(target As ToolStripItemCollection, child As BaseItem, inMenu As Boolean, before As BaseItem,
                                       Optional endView As ToolStripItem = Nothing)
            Dim index = If(endView IsNot Nothing, target.IndexOf(endView), target.Count)
            If index < 0 Then index = target.Count
            If before IsNot Nothing Then
                For i = 0 To target.Count - 1
                    Dim owner = TryCast(target(i).Tag, BaseItem)
                    If owner IsNot Nothing AndAlso owner.IsWithin(before) Then index = i : Exit For
                Next
            End If
            If child.BeginGroup AndAlso index > 0 Then
                Dim separator As New ToolStripSeparator With {.Tag = child, .Available = child.ShownVisible()}
                child.Views.Add(separator)
                target.Insert(index, separator)
                index += 1
            End If
            Dim view = child.CreateView(inMenu)
            If TypeOf child.Parent Is GalleryContainer Then view.ImageScaling = ToolStripItemImageScaling.None
            target.Insert(index, view)
            child.FillChildren(view)
        End Sub

        ' Takes every view of item out of target.
        Friend Shared Sub DropViews(target As ToolStripItemCollection, item As BaseItem)
            For i = target.Count - 1 To 0 Step -1
                If i < target.Count AndAlso target(i).Tag Is item Then DropView(target(i))
            Next
        End Sub

        Friend Shared Sub DropAll(target As ToolStripItemCollection)
            For i = target.Count - 1 To 0 Step -1
                If i < target.Count Then DropView(target(i))
            Next
        End Sub

        Friend Shared Sub DropView(view As ToolStripItem)
            Dim item = TryCast(view.Tag, BaseItem)
            If TypeOf view Is GroupEnd Then
                If view.Owner IsNot Nothing AndAlso item IsNot Nothing Then
                    For Each child In item.SubItems
                        DropViews(view.Owner.Items, child)
                    Next
                End If
            Else
                Dim dropDown = TryCast(view, ToolStripDropDownItem)
                If dropDown IsNot Nothing AndAlso dropDown.HasDropDownItems Then DropAll(dropDown.DropDownItems)
            End If
            If view.Owner IsNot Nothing Then view.Owner.Items.Remove(view)
            If item IsNot Nothing Then
                item.Views.Remove(view)
                If item.KeepsView(view) Then Return
            End If
            view.Dispose()
        End Sub

        ' Builds a ToolStrip of items for a host control (Bar, RibbonBar, quick-access toolbar...).
        Friend Shared Sub FillStrip(strip As ToolStrip, items As SubItemsCollection)
            For Each item In items
                AddChildView(strip.Items, item, False, Nothing)
            Next
        End Sub
    End Class

    ' Where sub-items are shown: a collection of ToolStrip items, whether it is a menu, and the item
    ' before which appended sub-items go (the end of an ItemContainer's group), if any.
    Friend Structure ChildTarget
        Public ReadOnly Items As ToolStripItemCollection
        Public ReadOnly InMenu As Boolean
        Public ReadOnly EndView As ToolStripItem
        Public Sub New(items As ToolStripItemCollection, inMenu As Boolean, endView As ToolStripItem)
            Me.Items = items
            Me.InMenu = inMenu
            Me.EndView = endView
        End Sub
    End Structure

    ' Marks the end of an ItemContainer's items in the strip or menu that shows them; never seen.
    Friend Class GroupEnd
        Inherits ToolStripLabel
        Public Sub New()
            Available = False
        End Sub
    End Class

    ' The live SubItems / Items collection of items. Changes show at once in every view of the owner.
    Public Class SubItemsCollection
        Implements IEnumerable(Of BaseItem)

        Private ReadOnly m_List As New List(Of BaseItem)
        Private ReadOnly m_SetsParent As Boolean

        ' The BaseItem or host Control the collection belongs to.
        Friend ReadOnly Owner As Object
        Friend Event ItemAdded(item As BaseItem, before As BaseItem)
        Friend Event ItemRemoved(item As BaseItem)

        ' setsParent False: a list that refers to items kept elsewhere (the quick-access toolbar).
        Friend Sub New(owner As Object, setsParent As Boolean)
            Me.Owner = owner
            m_SetsParent = setsParent
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As BaseItem
            Get
                Return m_List(index)
            End Get
        End Property

        Public Function Add(item As BaseItem) As Integer
            Add(item, m_List.Count)
            Return m_List.IndexOf(item)
        End Function

        ' Inserts item at index (at the end when index is past it).
        Public Function Add(item As BaseItem, index As Integer) As Integer
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If m_List.Contains(item) Then Remove(item)
            If m_SetsParent AndAlso item.OwnerCollection IsNot Nothing AndAlso item.OwnerCollection IsNot Me Then item.OwnerCollection.Remove(item)
            index = Math.Max(0, Math.Min(index, m_List.Count))
            m_List.Insert(index, item)
            If m_SetsParent Then item.OwnerCollection = Me
            Dim before = If(index + 1 < m_List.Count, m_List(index + 1), Nothing)
            NotifyAdded(item, before)
            Return index
        End Function

        Public Sub AddRange(items As BaseItem())
            For Each newItem In items
                Add(newItem)
            Next
        End Sub

        Public Sub Remove(item As BaseItem)
            Dim index = m_List.IndexOf(item)
            If index >= 0 Then RemoveAt(index)
        End Sub

        Public Sub Remove(index As Integer)
            RemoveAt(index)
        End Sub

        Public Sub RemoveAt(index As Integer)
            Dim item = m_List(index)
            m_List.RemoveAt(index)
            If item.OwnerCollection Is Me Then item.OwnerCollection = Nothing
            NotifyRemoved(item)
        End Sub

        Public Sub Clear()
            For i = m_List.Count - 1 To 0 Step -1
                RemoveAt(i)
            Next
        End Sub

        Friend Function Contains(item As BaseItem) As Boolean
            Return m_List.Contains(item)
        End Function

        Private Sub NotifyAdded(item As BaseItem, before As BaseItem)
            Dim ownerItem = TryCast(Owner, BaseItem)
            If ownerItem IsNot Nothing Then ownerItem.OnSubItemAdded(item, before)
            RaiseEvent ItemAdded(item, before)
        End Sub

        Private Sub NotifyRemoved(item As BaseItem)
            Dim ownerItem = TryCast(Owner, BaseItem)
            If ownerItem IsNot Nothing Then ownerItem.OnSubItemRemoved(item)
            RaiseEvent ItemRemoved(item)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of BaseItem) Implements IEnumerable(Of BaseItem).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ' Shows the collection's items in a host's ToolStrip and keeps them in step with it.
        Friend Sub BindTo(strip As ToolStrip)
            BaseItem.FillStrip(strip, Me)
            AddHandler ItemAdded, Sub(item, before) BaseItem.AddChildView(strip.Items, item, False, before)
            AddHandler ItemRemoved, Sub(item) BaseItem.DropViews(strip.Items, item)
        End Sub
    End Class

    ' An item that can pop its SubItems up as a menu.
    Public Class PopupItem
        Inherits BaseItem

        Private m_Image As Image
        Private m_Menu As ContextMenuStrip

        Public Event PopupShowing As EventHandler

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
                SyncViews()
            End Set
        End Property

        ' Shows the SubItems as a context menu at a screen point; PopupShowing is raised before.
        Public Sub Popup(p As Point)
            OnPopupShowing(EventArgs.Empty)
            CloseMenu()
            If SubItems.Count = 0 Then Return
            m_Menu = New ContextMenuStrip
            For Each child In SubItems
                AddChildView(m_Menu.Items, child, True, Nothing)
            Next
            m_Menu.Show(p)
        End Sub

        Public Sub PopupMenu(p As Point)
            Popup(p)
        End Sub

        Private Sub CloseMenu()
            If m_Menu Is Nothing Then Return
            DropAll(m_Menu.Items)
            m_Menu.Dispose()
            m_Menu = Nothing
        End Sub

        Protected Overridable Sub OnPopupShowing(e As EventArgs)
            RaiseEvent PopupShowing(Me, e)
            Dim bar = TryCast(ContainerControl, ContextMenuBar)
            If bar IsNot Nothing Then bar.RaisePopupShowing(Me, e)
        End Sub

        Friend Overrides Function ChildTargets() As List(Of ChildTarget)
            Dim list = MyBase.ChildTargets()
            If m_Menu IsNot Nothing Then list.Add(New ChildTarget(m_Menu.Items, True, Nothing))
            Return list
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then CloseMenu()
            MyBase.Dispose(disposing)
        End Sub

        ' A drop-down view raises PopupShowing before it opens. Mono makes a drop-down's window as soon as the
        ' drop-down is made, tied to the making thread's message queue; one made off the UI thread (sub-items
        ' added on a worker thread) never shows, so it is swapped here for a new one holding the same items.
        Protected Sub WireDropDown(view As ToolStripItem)
            Dim dropDown = TryCast(view, ToolStripDropDownItem)
            If dropDown Is Nothing Then Return
            AddHandler dropDown.DropDownOpening, Sub()
                                                     If dropDown.DropDown.InvokeRequired Then
                                                         Dim items = dropDown.DropDownItems.Cast(Of ToolStripItem).ToArray()
                                                         dropDown.DropDown = New ToolStripDropDownMenu
                                                         dropDown.DropDownItems.AddRange(items)
                                                     End If
                                                     If SubItems.Count > 0 Then OnPopupShowing(EventArgs.Empty)
                                                 End Sub
        End Sub
    End Class

    Public Class ButtonItem
        Inherits PopupItem

        Private m_Checked As Boolean
        Private m_Icon As Icon
        Private m_IconImage As Image

        Public Event CheckedChanged As EventHandler

        Public Property ButtonStyle As eButtonStyle = eButtonStyle.Default
        Public Property AutoExpandOnClick As Boolean
        ' A click toggles Checked (raising CheckedChanged) before Click is raised.
        Public Property AutoCheckOnClick As Boolean
        Public Property ImagePaddingHorizontal As Integer

        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                If value = m_Checked Then Return
                m_Checked = value
                SyncViews()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' Shown when no Image is set.
        Public Property Icon As Icon
            Get
                Return m_Icon
            End Get
            Set(value As Icon)
                m_Icon = value
                m_IconImage = Nothing
                If value IsNot Nothing Then
                    Try
                        m_IconImage = value.ToBitmap()
                    Catch ex As Exception
                    End Try
                End If
                SyncViews()
            End Set
        End Property

        Protected Overrides Function MakeView(inMenu As Boolean) As ToolStripItem
            Dim view As ToolStripItem
            If inMenu Then
                view = New ToolStripMenuItem
                AddHandler view.Click, Sub() OnClick(EventArgs.Empty)
            ElseIf SubItems.Count = 0 Then
                view = New ToolStripButton
                AddHandler view.Click, Sub() OnClick(EventArgs.Empty)
            ElseIf AutoExpandOnClick Then
                view = New ToolStripDropDownButton
                AddHandler view.Click, Sub() OnClick(EventArgs.Empty)
            Else
                Dim split = New SplitButtonView
                AddHandler split.ButtonClick, Sub() OnClick(EventArgs.Empty)
                view = split
            End If
            WireDropDown(view)
            Return view
        End Function

        Protected Overrides Sub UpdateView(view As ToolStripItem)
            MyBase.UpdateView(view)
            view.Image = If(Image, m_IconImage)
            If TypeOf view Is ToolStripMenuItem Then
                DirectCast(view, ToolStripMenuItem).Checked = m_Checked
            Else
                Dim button = TryCast(view, ToolStripButton)
                If button IsNot Nothing Then button.Checked = m_Checked
                ' On a toolbar the image alone is shown, unless ImageAndText is asked for or there is no image.
                If view.Image Is Nothing OrElse ButtonStyle = eButtonStyle.TextOnlyAlways Then
                    view.DisplayStyle = ToolStripItemDisplayStyle.Text
                ElseIf ButtonStyle = eButtonStyle.ImageAndText Then
                    view.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Else
                    view.DisplayStyle = ToolStripItemDisplayStyle.Image
                    If view.ToolTipText Is Nothing Then view.ToolTipText = Text
                End If
            End If
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Function NeedsNewView(view As ToolStripItem) As Boolean
            If TypeOf view Is ToolStripMenuItem Then Return False
            Return (SubItems.Count > 0) <> (TypeOf view Is ToolStripDropDownItem)
        End Function
    End Class

    ' Mono's ToolStripSplitButton looks for its arrow at the strip's top (Y from 0) while the mouse comes in strip
    ' coordinates, so on a second row of a ribbon bar a click on the arrow fell nowhere; there it opens the drop-down.
    Friend Class SplitButtonView
        Inherits ToolStripSplitButton
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim arrow = DropDownButtonBounds
            If Not arrow.Contains(e.Location) AndAlso Not ButtonBounds.Contains(e.Location) AndAlso e.X >= arrow.Left AndAlso e.X < arrow.Right Then
                If DropDown.Visible Then HideDropDown() Else ShowDropDown()
            Else
                MyBase.OnMouseDown(e)
            End If
        End Sub
    End Class

    ' The Office button of the ribbon: a click opens its menu.
    Public Class Office2007StartButton
        Inherits ButtonItem
        Public Sub New()
            AutoExpandOnClick = True
        End Sub
    End Class

    ' A button that picks a colour: a click opens a ColorDialog; the picked colour raises ColorPreview
    ' and then SelectedColorChanged.
    Public Class ColorPickerDropDown
        Inherits ButtonItem

        Private m_Color As Color = Color.Empty

        Public Event SelectedColorChanged As EventHandler
        Public Event ColorPreview As ColorPreviewEventHandler

        Public Property SelectedColor As Color
            Get
                Return m_Color
            End Get
            Set(value As Color)
                If value = m_Color Then Return
                m_Color = value
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Using dialog As New ColorDialog With {.Color = m_Color, .FullOpen = True}
                If dialog.ShowDialog() <> DialogResult.OK Then Return
                RaiseEvent ColorPreview(Me, New ColorPreviewEventArgs(dialog.Color))
                SelectedColor = dialog.Color
            End Using
        End Sub
    End Class

    ' A check box item; CheckedChanged is raised on every change, also when the code sets Checked.
    Public Class CheckBoxItem
        Inherits BaseItem

        Private m_Checked As Boolean

        Public Event CheckedChanged As CheckBoxChangeEventHandler

        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                If value = m_Checked Then Return
                m_Checked = value
                SyncViews()
                RaiseEvent CheckedChanged(Me, New CheckBoxChangeEventArgs(eEventSource.Code))
            End Set
        End Property

        Protected Overrides Function MakeView(inMenu As Boolean) As ToolStripItem
            If inMenu Then
                Dim menuItem As New ToolStripMenuItem With {.CheckOnClick = True}
                AddHandler menuItem.CheckedChanged, Sub() Checked = menuItem.Checked
                AddHandler menuItem.Click, Sub() OnClick(EventArgs.Empty)
                Return menuItem
            End If
            Dim box As New CheckBox
            AddHandler box.CheckedChanged, Sub() Checked = box.Checked
            AddHandler box.Click, Sub() OnClick(EventArgs.Empty)
            Return New ToolStripControlHost(box)
        End Function

        Protected Overrides Sub UpdateView(view As ToolStripItem)
            MyBase.UpdateView(view)
            If TypeOf view Is ToolStripMenuItem Then
                DirectCast(view, ToolStripMenuItem).Checked = m_Checked
            Else
                Dim box = DirectCast(DirectCast(view, ToolStripControlHost).Control, CheckBox)
                box.Text = Text
                box.Checked = m_Checked
                box.Width = TextRenderer.MeasureText(Text, box.Font).Width + 34
                view.Width = box.Width
            End If
        End Sub
    End Class

    ' An item that hosts one control; the same control moves to wherever the item is shown last.
    Public MustInherit Class HostedControlItem
        Inherits BaseItem

        Private m_Host As ToolStripControlHost

        Protected MustOverride ReadOnly Property HostedControl As Control

        Protected Overrides Function MakeView(inMenu As Boolean) As ToolStripItem
            If m_Host Is Nothing Then
                m_Host = New ControlView(HostedControl) With {.AutoSize = False, .Size = HostedControl.Size}
                AddHandler HostedControl.SizeChanged, Sub() If m_Host.Size <> HostedControl.Size Then m_Host.Size = HostedControl.Size
            End If
            If m_Host.Owner IsNot Nothing Then DropView(m_Host)
            Return m_Host
        End Function

        Protected Overrides Sub UpdateView(view As ToolStripItem)
            view.Enabled = Enabled
        End Sub

        Protected Overrides Function KeepsView(view As ToolStripItem) As Boolean
            Return view Is m_Host
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            MyBase.Dispose(disposing)
            If disposing Then HostedControl.Dispose()
        End Sub
    End Class

    ' A ToolStrip item showing a control, without painting the control's back colour around it.
    Friend Class ControlView
        Inherits ToolStripControlHost
        Public Sub New(control As Control)
            MyBase.New(control)
        End Sub

        Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
            If AutoSize Then Return MyBase.GetPreferredSize(constrainingSize)
            Return Size
        End Function
        Public Overrides Property BackColor As Color
            Get
                Return If(Owner IsNot Nothing, Owner.BackColor, SystemColors.Control)
            End Get
            Set(value As Color)
                MyBase.BackColor = value
            End Set
        End Property
    End Class

    ' An item hosting a ComboBoxEx (the address bar, the search box, translator choices).
    Public Class ComboBoxItem
        Inherits HostedControlItem

        Public Sub New()
            ComboBoxEx = New Controls.ComboBoxEx With {.Width = 150}
            AddHandler ComboBoxEx.Click, Sub() OnClick(EventArgs.Empty)
            AddHandler ComboBoxEx.GotFocus, Sub() RaiseGotFocus()
        End Sub

        Public ReadOnly Property ComboBoxEx As Controls.ComboBoxEx

        Protected Overrides ReadOnly Property HostedControl As Control
            Get
                Return ComboBoxEx
            End Get
        End Property

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return ComboBoxEx.Items
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return ComboBoxEx.SelectedIndex
            End Get
            Set(value As Integer)
                ComboBoxEx.SelectedIndex = value
            End Set
        End Property

        ' The text in the combo box.
        Public Overrides Property Text As String
            Get
                Return ComboBoxEx.Text
            End Get
            Set(value As String)
                ComboBoxEx.Text = value
            End Set
        End Property

    End Class

    ' An item hosting a TextBox (the find box); the box's GotFocus is raised as the item's GotFocus.
    Public Class TextBoxItem
        Inherits HostedControlItem

        Public Sub New()
            TextBox = New TextBox With {.Width = 120}
            AddHandler TextBox.GotFocus, Sub() RaiseGotFocus()
            AddHandler TextBox.Click, Sub() OnClick(EventArgs.Empty)
        End Sub

        Public ReadOnly Property TextBox As TextBox

        Protected Overrides ReadOnly Property HostedControl As Control
            Get
                Return TextBox
            End Get
        End Property

    End Class

    ' Groups items: they stand in the strip or menu of the container's host, in a row; Visible hides them all.
    Public Class ItemContainer
        Inherits BaseItem

        Protected Overrides Function MakeView(inMenu As Boolean) As ToolStripItem
            Return New GroupEnd
        End Function

        Protected Overrides Sub UpdateView(view As ToolStripItem)
        End Sub

        Friend Overrides Sub SyncViews()
            MyBase.SyncViews()
            For Each child In SubItems
                child.SyncViews()
            Next
        End Sub
    End Class

    ' Draws a ToolStrip without its border line.
    Friend Class BorderlessRenderer
        Inherits ToolStripSystemRenderer
        Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
        End Sub
    End Class

    ' A gallery of image buttons (thumbnails, shown at their own size); disposing or hiding a sub-item takes it off.
    Public Class GalleryContainer
        Inherits ItemContainer
    End Class

    Public Class LabelItem
        Inherits BaseItem
    End Class

    ' An item that holds a control; Hydra only keeps one aside, so it shows the control when it has one.
    Public Class ControlContainerItem
        Inherits BaseItem

        Public Property Control As Control
        Public Property AllowItemResize As Boolean = True
        Public Property MenuVisibility As eMenuVisibility = eMenuVisibility.VisibleAlways

        Protected Overrides Function MakeView(inMenu As Boolean) As ToolStripItem
            If Control Is Nothing Then Return MyBase.MakeView(inMenu)
            Return New ToolStripControlHost(Control)
        End Function
    End Class

    Public Class SliderItem
        Inherits BaseItem

        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 1
        Public Property Value As Integer
    End Class

    Public Class ProgressBarItem
        Inherits BaseItem
    End Class

    ' The quick-access toolbar's customize button; the ribbon shows its own at the toolbar's end.
    Public Class QatCustomizeItem
        Inherits BaseItem

        Protected Overrides Sub UpdateView(view As ToolStripItem)
            view.Available = False
        End Sub
    End Class

    ' A ribbon tab: its header selects its Panel (a RibbonPanel) in the RibbonControl.
    Public Class RibbonTabItem
        Inherits BaseItem

        Private m_Checked As Boolean

        Public Property Panel As RibbonPanel

        ' True for the selected tab.
        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                If value = m_Checked Then Return
                m_Checked = value
                SyncViews()
                Dim ribbon = TryCast(ContainerControl, RibbonControl)
                If value AndAlso ribbon IsNot Nothing Then ribbon.SelectTab(Me)
            End Set
        End Property

        ' Selects this tab, as a click on its header does.
        Public Overloads Sub RaiseClick(source As eEventSource)
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Function MakeView(inMenu As Boolean) As ToolStripItem
            Dim view As New ToolStripButton
            AddHandler view.Click, Sub() OnClick(EventArgs.Empty)
            AddHandler view.DoubleClick, Sub()
                                             Dim ribbon = TryCast(ContainerControl, RibbonControl)
                                             If ribbon IsNot Nothing Then ribbon.Expanded = Not ribbon.Expanded
                                         End Sub
            view.DoubleClickEnabled = True
            Return view
        End Function

        Protected Overrides Sub UpdateView(view As ToolStripItem)
            MyBase.UpdateView(view)
            DirectCast(view, ToolStripButton).Checked = m_Checked
        End Sub
    End Class

    ' Groups ribbon tabs under a caption (declared by Hydra, never used).
    Public Class RibbonTabItemGroup
        Inherits Component
    End Class

End Namespace

Namespace DevComponents.Editors

    ' An entry of an editor combo box (declared by Hydra, never shown).
    Public Class ComboItem
        Inherits System.ComponentModel.Component
    End Class

End Namespace
