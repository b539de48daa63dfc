Imports System.ComponentModel
Imports System.IO

''' <summary>
''' The page control of a tab: a WebBrowser with Navigate2 (plain addresses, local files and
''' javascript: URLs) and the extended navigation events, raised from the control's own
''' Navigating and NewWindow notifications. The page engine is the platform's own; where it has
''' none (Mono) no page is shown and Document stays Nothing.
''' </summary>
Public Class exBrowser
    Inherits System.Windows.Forms.WebBrowser

    Public Event NavigatingExtended(ByVal sender As Object, ByVal e As WebBrowserNavigatingExtendedEventArgs)
    Public Event NewWindowExtended(ByVal sender As Object, ByVal e As WebBrowserNewWindowExtendedEventArgs)
    Public Event NavigateError(ByVal sender As Object, ByVal e As WebBrowserNavigateErrorEventArgs)

    ' The address last asked for, reported by Url until the engine reports one itself.
    Private requested As Uri

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        Me.New()
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    ''' <summary>The current page's address, or the one last navigated to while none is loaded.</summary>
    Public Shadows Property Url() As Uri
        Get
            If MyBase.Url IsNot Nothing Then Return MyBase.Url
            Return requested
        End Get
        Set(ByVal value As Uri)
            If value IsNot Nothing Then Navigate2(value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Opens an address: an http(s)/ftp/about URL, a bare host ("www.example.com"), a local path,
    ''' or a javascript: URL, which runs in the current page.
    ''' </summary>
    Public Sub Navigate2(ByVal url As String)
        If url Is Nothing Then url = ""
        url = url.Trim()
        If url.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then
            RunScriptUrl(url)
            Exit Sub
        End If
        Dim target As Uri = ToUri(url)
        If target Is Nothing Then
            RaiseEvent NavigateError(Me, New WebBrowserNavigateErrorEventArgs(url, "", 400))
            Exit Sub
        End If
        requested = target
        Navigate(target)
    End Sub

    Private Shared Function ToUri(ByVal url As String) As Uri
        If url = "" Then Return Nothing
        Dim u As Uri = Nothing
        Try
            If Path.IsPathRooted(url) Then Return New Uri(Path.GetFullPath(url))
        Catch
        End Try
        If Uri.TryCreate(url, UriKind.Absolute, u) AndAlso u.Scheme.Length > 1 Then Return u
        If Uri.TryCreate("http://" & url, UriKind.Absolute, u) Then Return u
        Return Nothing
    End Function

    ' A javascript: URL is not a navigation: its code runs in the page that is shown.
    Private Sub RunScriptUrl(ByVal url As String)
        If Document Is Nothing Then Exit Sub
        Dim code As String = Uri.UnescapeDataString(url.Substring("javascript:".Length))
        Try
            Document.InvokeScript("eval", New Object() {code})
        Catch ex As Exception
            RaiseEvent NavigateError(Me, New WebBrowserNavigateErrorEventArgs(url, "", 500))
        End Try
    End Sub

    ''' <summary>Shows the current page's HTML source in a read-only window.</summary>
    Public Sub ShowSource()
        Dim src As String = ""
        Try
            src = DocumentText
        Catch
        End Try
        Dim f As New Form
        Dim tx As New TextBox
        tx.Multiline = True
        tx.ReadOnly = True
        tx.ScrollBars = ScrollBars.Both
        tx.WordWrap = False
        tx.Dock = DockStyle.Fill
        tx.Text = src
        f.Controls.Add(tx)
        f.Text = If(Url Is Nothing, "Source", "Source: " & Url.ToString)
        f.Size = New Size(700, 500)
        f.Show()
    End Sub

    ''' <summary>Opens the user's Favorites folder to organise it (nothing where the system has none).</summary>
    Public Sub ShowOrganizeFavorites()
        Dim fav As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        If fav = "" OrElse Not Directory.Exists(fav) Then Exit Sub
        Try
            Process.Start(fav)
        Catch
        End Try
    End Sub

    Protected Overrides Sub OnNavigating(ByVal e As WebBrowserNavigatingEventArgs)
        Dim args As New WebBrowserNavigatingExtendedEventArgs(e.Url, e.TargetFrameName)
        RaiseEvent NavigatingExtended(Me, args)
        If args.Cancel Then e.Cancel = True
        MyBase.OnNavigating(e)
        If Not e.Cancel AndAlso e.Url IsNot Nothing AndAlso e.TargetFrameName = "" Then requested = e.Url
    End Sub

    Protected Overrides Sub OnNewWindow(ByVal e As CancelEventArgs)
        ' The window's address is not part of the notification: the link under the mouse (shown
        ' in the status text) is the one being opened.
        Dim args As New WebBrowserNewWindowExtendedEventArgs(StatusText)
        RaiseEvent NewWindowExtended(Me, args)
        If args.Cancel Then e.Cancel = True
        MyBase.OnNewWindow(e)
    End Sub

    Public Class WebBrowserNavigatingExtendedEventArgs
        Inherits CancelEventArgs
        Private ReadOnly _url As Uri
        Private ReadOnly _frame As String
        Public Sub New(ByVal url As Uri, ByVal frame As String)
            _url = url
            _frame = frame
        End Sub
        Public ReadOnly Property Url() As Uri
            Get
                Return _url
            End Get
        End Property
        Public ReadOnly Property Frame() As String
            Get
                Return _frame
            End Get
        End Property
    End Class

    Public Class WebBrowserNewWindowExtendedEventArgs
        Inherits CancelEventArgs
        Private ReadOnly _url As String
        Public Sub New(ByVal url As String)
            _url = If(url, "")
        End Sub
        Public ReadOnly Property Url() As String
            Get
                Return _url
            End Get
        End Property
    End Class

    Public Class WebBrowserNavigateErrorEventArgs
        Inherits CancelEventArgs
        Private ReadOnly _url As String
        Private ReadOnly _frame As String
        Private ReadOnly _status As Integer
        Public Sub New(ByVal url As String, ByVal frame As String, ByVal statusCode As Integer)
            _url = url
            _frame = frame
            _status = statusCode
        End Sub
        Public ReadOnly Property Url() As String
            Get
                Return _url
            End Get
        End Property
        Public ReadOnly Property Frame() As String
            Get
                Return _frame
            End Get
        End Property
        Public ReadOnly Property StatusCode() As Integer
            Get
                Return _status
            End Get
        End Property
    End Class
End Class
