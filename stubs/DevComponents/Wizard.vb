' Stand-in for DevComponents DotNetBar (WinForms toolkit): Wizard and WizardPage. The wizard shows one
' page at a time over a row of Back / Next / Finish / Cancel buttons.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ' One page of a Wizard: a Panel holding the page's controls.
    Public Class WizardPage
        Inherits Panel

        Public ReadOnly Property Style As New ElementStyle
        Public Property AntiAlias As Boolean
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
        ''' <summary>
        ''' InteriorPage, Style and AntiAlias are only stored, and every page fills the page area
        ''' the same way; DotNetBar's wizard draws its header above interior pages and lets exterior
        ''' pages take the whole wizard.
        ''' </summary>
        Public Property InteriorPage As Boolean = True

        ' Raised on the current page before the wizard moves on; setting e.Cancel keeps the page.
        Public Event NextButtonClick As CancelEventHandler
        Public Event FinishButtonClick As CancelEventHandler
        Public Event AfterPageDisplayed As WizardPageChangeEventHandler

        Friend Sub OnNextButtonClick(e As CancelEventArgs)
            RaiseEvent NextButtonClick(Me, e)
        End Sub

        Friend Sub OnFinishButtonClick(e As CancelEventArgs)
            RaiseEvent FinishButtonClick(Me, e)
        End Sub

        Friend Sub OnAfterPageDisplayed(e As WizardPageChangeEventArgs)
            RaiseEvent AfterPageDisplayed(Me, e)
        End Sub
    End Class

    ' The pages of a Wizard, in order; adding one places it in the wizard.
    Public Class WizardPageCollection
        Inherits Collection(Of WizardPage)

        Private ReadOnly m_Owner As Wizard

        Friend Sub New(owner As Wizard)
            m_Owner = owner
        End Sub

        Public Sub AddRange(pages As WizardPage())
            For Each page In pages
                Add(page)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As WizardPage)
            MyBase.InsertItem(index, item)
            m_Owner.PageAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim page = Me(index)
            MyBase.RemoveItem(index)
            m_Owner.PageRemoved(page)
        End Sub
    End Class

    Public Class Wizard
        Inherits Control

        Private ReadOnly m_Pages As WizardPageCollection
        Private ReadOnly m_PageArea As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly m_Footer As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(4)}
        Private ReadOnly m_Back As New Button With {.Text = "< Back"}
        Private ReadOnly m_Next As New Button With {.Text = "Next >"}
        Private ReadOnly m_Finish As New Button With {.Text = "Finish"}
        Private ReadOnly m_Cancel As New Button With {.Text = "Cancel"}
        Private m_Selected As WizardPage

        Public ReadOnly Property HeaderStyle As New ElementStyle
        Public ReadOnly Property FooterStyle As New ElementStyle
        ''' <summary>
        ''' This stub draws no header, so HeaderStyle, FooterStyle and this size are only stored;
        ''' DotNetBar's wizard shows the page's title, description and header image at this size.
        ''' </summary>
        Public Property HeaderImageSize As Size = New Size(48, 48)
        Public Property LicenseKey As String = ""

        Public Sub New()
            m_Pages = New WizardPageCollection(Me)
            m_Footer.Controls.AddRange(New Control() {m_Cancel, m_Finish, m_Next, m_Back})
            Controls.Add(m_PageArea)
            Controls.Add(m_Footer)
            AddHandler m_Back.Click, Sub() GoBack()
            AddHandler m_Next.Click, Sub() GoNext()
            AddHandler m_Finish.Click, Sub() DoFinish()
            AddHandler m_Cancel.Click, Sub() DoCancel()
            UpdateButtons()
        End Sub

        Public ReadOnly Property WizardPages As WizardPageCollection
            Get
                Return m_Pages
            End Get
        End Property

        Public Property FinishButtonTabIndex As Integer
            Get
                Return m_Finish.TabIndex
            End Get
            Set(value As Integer)
                m_Finish.TabIndex = value
            End Set
        End Property

        Public Property SelectedPage As WizardPage
            Get
                Return m_Selected
            End Get
            Set(value As WizardPage)
                If value Is m_Selected OrElse (value IsNot Nothing AndAlso Not m_Pages.Contains(value)) Then Return
                Dim oldPage = m_Selected
                m_Selected = value
                For Each page In m_Pages
                    page.Visible = (page Is value)
                Next
                UpdateButtons()
                If value IsNot Nothing Then value.OnAfterPageDisplayed(New WizardPageChangeEventArgs(value, oldPage, eEventSource.Code))
            End Set
        End Property

        Friend Sub PageAdded(page As WizardPage)
            page.Dock = DockStyle.Fill
            page.Visible = False
            m_PageArea.Controls.Add(page)
            If m_Selected Is Nothing Then
                SelectedPage = page
            Else
                UpdateButtons()
            End If
        End Sub

        Friend Sub PageRemoved(page As WizardPage)
            m_PageArea.Controls.Remove(page)
            If page Is m_Selected Then
                m_Selected = Nothing
                If m_Pages.Count > 0 Then SelectedPage = m_Pages(0)
            End If
            UpdateButtons()
        End Sub

        Private Sub UpdateButtons()
            Dim index = If(m_Selected Is Nothing, -1, m_Pages.IndexOf(m_Selected))
            m_Back.Enabled = index > 0
            m_Next.Enabled = index >= 0 AndAlso index < m_Pages.Count - 1
            m_Finish.Enabled = index >= 0 AndAlso index = m_Pages.Count - 1
        End Sub

        ''' <summary>
        ''' The Back button changes the page without raising any page event, unlike DotNetBar, where
        ''' the page first gets a BackButtonClick event that can cancel the move.
        ''' </summary>
        Private Sub GoBack()
            Dim index = m_Pages.IndexOf(m_Selected)
            If index > 0 Then SelectedPage = m_Pages(index - 1)
        End Sub

        Private Sub GoNext()
            Dim page = m_Selected
            If page Is Nothing Then Return
            Dim e As New CancelEventArgs
            page.OnNextButtonClick(e)
            If e.Cancel OrElse IsDisposed OrElse page IsNot m_Selected Then Return
            Dim index = m_Pages.IndexOf(page)
            If index < m_Pages.Count - 1 Then SelectedPage = m_Pages(index + 1)
        End Sub

        Private Sub DoFinish()
            If m_Selected IsNot Nothing Then m_Selected.OnFinishButtonClick(New CancelEventArgs)
        End Sub

        ' No caller handles the cancel button: it closes the form the wizard sits on.
        Private Sub DoCancel()
            Dim form = FindForm()
            If form IsNot Nothing Then form.Close()
        End Sub
    End Class

End Namespace
