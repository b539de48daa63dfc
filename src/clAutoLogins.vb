' Records one automated login (start and end URLs, a click target, typed data, and user, category
' and site numbers) and appends it to the current user's logins.xml through the Chilkat Xml class.
' SaveToDatabase joins the EnteredData items, loads the file, looks for a login with the same
' start URL, asks before adding a duplicate, and writes the file back. Only entereddata, starturl,
' endurl and clickon reach the file.
Imports Chilkat

Public Class clAutoLogins

    Private _StartURL As String
    Private _EndURL As String
    ''' <summary>
    ''' Both collections start empty with each instance and are 1-based; the setters replace them
    ''' outright, so assigning Nothing makes SaveToDatabase fail at EnteredData.Count and report it
    ''' in its message box.
    ''' </summary>
    Private _MouseClicks As New Collection
    Private _EnteredData As New Collection
    Private _curUser As Integer
    Private _CategoryID As Integer
    Private _SiteID As Integer
    Private _ClickOn As String
    Public Property ClickOn() As String
        Get
            Return _ClickOn
        End Get
        Set(ByVal Value As String)
            _ClickOn = Value
        End Set
    End Property
    Public Property Siteid() As Integer
        Get
            Return _SiteID
        End Get
        Set(ByVal Value As Integer)
            _SiteID = Value
        End Set
    End Property
    Public Property StartURL() As String
        Get
            Return _StartURL
        End Get
        Set(ByVal Value As String)
            _StartURL = Value
        End Set
    End Property
    Public Property EndURL() As String
        Get
            Return _EndURL
        End Get
        Set(ByVal Value As String)
            _EndURL = Value
        End Set
    End Property
    Public Property MouseClicks() As Collection
        Get
            Return _MouseClicks
        End Get
        Set(ByVal Value As Collection)
            _MouseClicks = Value
        End Set
    End Property
    Public Property EnteredData() As Collection
        Get
            Return _EnteredData
        End Get
        Set(ByVal Value As Collection)
            _EnteredData = Value
        End Set
    End Property
    Public Property CurUser() As Integer
        Get
            Return _curUser
        End Get
        Set(ByVal Value As Integer)
            _curUser = Value
        End Set
    End Property
    Public Property categoryID() As Integer
        Get
            Return _CategoryID
        End Get
        Set(ByVal Value As Integer)
            _CategoryID = Value
        End Set
    End Property
    Public Sub SaveToDatabase()
        Dim enteredText As String
        enteredText = ""
        Try
            ' VB Collection indexes start at 1, so the loop runs 1 To Count; an empty collection
            ' leaves enteredText as "".
            For i As Integer = 1 To EnteredData.Count
                ' Items are joined with no separator, so entries "user" and "secret" are stored as
                ' "usersecret".
                enteredText = enteredText & EnteredData.Item(i).ToString
            Next
            ' logins
            Dim mXml As Xml
            Dim existingLogin As Xml
            mXml = New Xml
            Dim myNewChild As Xml
            Dim myNewChild2 As Xml
            ' Nothing is written unless logins.xml already exists in the profile folder; a missing
            ' file ends the method without any message.
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\" & "logins.xml") = True Then
                ' LoadXmlFile signals failure by returning False, so this check turns it into an
                ' exception that the Catch shows to the user.
                If mXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\" & "logins.xml") = False Then Throw New IO.IOException("logins.xml could not be read")
                ' A non-Nothing result is a starturl element matching StartURL, meaning a login
                ' for this URL is already recorded.
                existingLogin = mXml.SearchForContent(Nothing, "starturl", StartURL)
                If Not existingLogin Is Nothing Then
                    ' No returns before saving and leaves the file untouched; Yes adds a second
                    ' login with the same start URL.
                    If MsgBox("It seems that login with this URL allready exists! Are you sure you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Each login element gets four children in a fixed order: entereddata,
                        ' starturl, endurl, clickon.
                        myNewChild = mXml.NewChild("login", "")
                        myNewChild.NewChild("entereddata", enteredText)
                        myNewChild.NewChild("starturl", StartURL)
                        myNewChild.NewChild("endurl", EndURL)
                        myNewChild.NewChild("clickon", ClickOn)
                        mXml.AddChildTree(myNewChild)
                    Else
                        ' cancel
                        Exit Sub
                    End If
                Else
                    myNewChild2 = mXml.NewChild("login", "")
                    myNewChild2.NewChild("entereddata", enteredText)
                    myNewChild2.NewChild("starturl", StartURL)
                    myNewChild2.NewChild("endurl", EndURL)
                    myNewChild2.NewChild("clickon", ClickOn)
                    mXml.AddChildTree(myNewChild2)
                End If
                ' The whole document, earlier logins included, is written back over the same path.
                If mXml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\" & "logins.xml") = False Then Throw New IO.IOException("logins.xml could not be written")
            End If
        Catch ex As Exception
            ' Read, write and other errors all end here without being rethrown, so callers cannot
            ' tell whether the login was saved.
            MsgBox("The login could not be saved: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
