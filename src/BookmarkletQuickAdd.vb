''' <summary>
''' Lets the user save a script as a bookmarklet in the current user's bookmarklets.xml, which sits
''' in the profiles folder next to the program. The form is opened with the script text and fills
''' its category list from the file on Load. On Save it checks the three required fields, removes
''' any bookmarklet with the same title, gathers the grid's addresses and writes the new entry. The
''' file nests category elements with a name attribute under the root, each holding bookmarklet
''' elements with a title attribute and script, canautorun, autorun, addtopopup and urls children.
''' Each file routine loads the file afresh and saves it before returning, so no document is kept
''' between calls.
''' </summary>
Public Class BookmarkletQuickAdd

    ''' <summary>
    ''' Script text handed to the constructor; Load copies it into the code box.
    ''' </summary>
    Private sourceText As String

    Sub New(ByVal source As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sourceText = source
    End Sub

    Private Sub BookmarkletQuickAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An error on any line is skipped and the next line runs, so the default values set below
        ' are still applied when the file cannot be read.
        On Error Resume Next
        cbCategories.Items.Clear()
        If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml") Then
            Dim objXML As New Chilkat.Xml
            objXML.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml")
            Dim objCategory As Chilkat.Xml
            ' Each direct child of the root is taken as a category and its name attribute is
            ' listed; the loop ends when NextSibling returns Nothing after the last one.
            objCategory = objXML.FirstChild
            While Not objCategory Is Nothing
                cbCategories.Items.Add(objCategory.GetAttrValue("name"))
                objCategory = objCategory.NextSibling
            End While
            objXML.Dispose()
        End If
        ' The category and name start with the text of the msgAddBookmarklet1 and
        ' msgAddBookmarklet2 controls, which the user then overwrites.
        cbCategories.Text = msgAddBookmarklet1.Text
        txname.Text = msgAddBookmarklet2.Text
        txCode.Text = sourceText
        chkAddToPopup.Checked = False
        chkAutorun.Checked = False
        chkCanAutorun.Checked = False
        dgURLs.Rows.Clear()
    End Sub

    ''' <summary>
    ''' True only when the code, name and category are all non-empty; text made only of spaces still
    ''' counts as filled.
    ''' </summary>
    Private Function CheckIfOK() As Boolean
        If txCode.Text = "" Then
            Return False
        End If
        If txname.Text = "" Then
            Return False
        End If
        If cbCategories.Text = "" Then
            Return False
        End If
        Return True
    End Function

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Answering Yes keeps the dialog open with its entries; any other answer closes it without
        ' writing anything.
        If DevComponents.DotNetBar.MessageBoxEx.Show(msgBmkAddSaveChanges.Text, "Hydra Browser", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
        Else

            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If CheckIfOK() Then
                ' Removing any bookmarklet with this title first makes a re-save replace the entry
                ' rather than add a second one under the same title.
                DeleteBookmarklet1(txname.Text, CurUserName)
                Dim URLs As New Collection
                Dim i As Integer
                ' Stops one row early because the last grid row is the placeholder for adding a
                ' new entry, not a stored address. With 3 entered addresses, Rows.Count is 4 and i
                ' runs 0 to 2. A row left empty holds no address.
                For i = 0 To dgURLs.Rows.Count - 2
                    If CStr(dgURLs.Rows(i).Cells(0).Value) <> "" Then URLs.Add(dgURLs.Rows(i).Cells(0).Value)
                Next
                ' CByte turns a checked box into 255 and an unchecked one into 0, and these
                ' numbers become the element text.
                If Not AddToBookmarklets1(CurUserName, cbCategories.Text, txname.Text, txCode.Text, CByte(chkCanAutorun.Checked), CByte(chkAutorun.Checked), CByte(chkAddToPopup.Checked), URLs) Then
                    ' The dialog stays open with the entry, so it can be saved again.
                    DevComponents.DotNetBar.MessageBoxEx.Show("The bookmarklet could not be saved.", "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            Else
                DevComponents.DotNetBar.MessageBoxEx.Show(msgBkmAddDataMissing.Text, "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Reached only after a successful save; an exception caught below skips it, so the
            ' dialog stays open and no message is shown.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Removes the first bookmarklet element whose title attribute equals title, searching from the
    ''' root, then saves the file even when none matched. Errors are swallowed, so callers get no
    ''' sign of failure.
    ''' </summary>
    Public Sub DeleteBookmarklet1(ByVal title As String, ByVal username As String)
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml") Then
                Dim objXML As New Chilkat.Xml
                objXML.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
                Dim objBm As Chilkat.Xml = objXML.SearchForAttribute(Nothing, "bookmarklet", "title", title)
                If Not objBm Is Nothing Then
                    objBm.RemoveFromTree()
                End If
                objXML.GetRoot2()
                objXML.SaveXml(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
            End If
        Catch

        End Try
    End Sub
    Public Shared Function AddToBookmarklets1(ByVal username As String, ByVal category As String, ByVal title As String, ByVal script As String, ByVal canautorun As Byte, ByVal autorun As Byte, ByVal addtopopup As Byte, ByVal urls As Global.Microsoft.VisualBasic.Collection) As Boolean
        Try
            ' Without an existing profile file nothing is written and False is returned.
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml") Then
                Dim oXml As New Chilkat.Xml
                oXml.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
                ' Category names are matched exactly, and the first category element with that
                ' name receives the bookmarklet.
                Dim objcategory As Chilkat.Xml = oXml.SearchForAttribute(Nothing, "category", "name", category)
                If Not objcategory Is Nothing Then
                    Dim objnewbookmarklet As Chilkat.Xml
                    objnewbookmarklet = objcategory.NewChild("bookmarklet", "")
                    objnewbookmarklet.AddAttribute("title", title)
                    objnewbookmarklet.NewChild("script", script)
                    objnewbookmarklet.NewChild("canautorun", canautorun)
                    objnewbookmarklet.NewChild("autorun", autorun)
                    objnewbookmarklet.NewChild("addtopopup", addtopopup)

                    If Not urls Is Nothing Then
                        Dim objURLs As New Chilkat.Xml
                        objURLs = objnewbookmarklet.NewChild("urls", "")
                        Dim i As Integer
                        ' A Collection is indexed from 1, so the loop runs from 1 to Count; an
                        ' empty collection still gives an empty urls element.
                        For i = 1 To urls.Count
                            objURLs.NewChild("url", urls.Item(i).ToString)
                        Next
                        objnewbookmarklet.AddChildTree(objURLs)
                    End If

                    objcategory.AddChildTree(objnewbookmarklet)
                Else
                    ' The category is appended and saved by the shared routine, then the file is
                    ' loaded again so that oXml contains it. If that save did not happen, the
                    ' search returns Nothing, the NewChild call throws, and the Catch leaves the
                    ' result False.
                    AddBookmarkletCategory1(category, CurUserName)
                    oXml.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
                    objcategory = oXml.SearchForAttribute(Nothing, "category", "name", category)
                    Dim objnewbookmarklet As Chilkat.Xml
                    objnewbookmarklet = objcategory.NewChild("bookmarklet", "")
                    objnewbookmarklet.AddAttribute("title", title)
                    objnewbookmarklet.NewChild("script", script)
                    objnewbookmarklet.NewChild("canautorun", canautorun)
                    objnewbookmarklet.NewChild("autorun", autorun)
                    objnewbookmarklet.NewChild("addtopopup", addtopopup)

                    If Not urls Is Nothing Then
                        Dim objURLs As New Chilkat.Xml
                        objURLs = objnewbookmarklet.NewChild("urls", "")
                        Dim i As Integer
                        For i = 1 To urls.Count
                            objURLs.NewChild("url", urls.Item(i).ToString)
                        Next
                        objnewbookmarklet.AddChildTree(objURLs)
                    End If

                    objcategory.AddChildTree(objnewbookmarklet)
                End If
                ' Returns the result of SaveXml; an exception falls through to the end of the
                ' function, which yields False, the Boolean default.
                Return oXml.SaveXml(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
            Else
                'Not found
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Appends a category element under the root and saves the file. Existing names are not
    ''' checked, so a name already present gets a second category element.
    ''' </summary>
    Public Shared Sub AddBookmarkletCategory1(ByVal categoryname As String, ByVal username As String)
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml") Then
                Dim oXml As New Chilkat.Xml
                oXml.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
                Dim objnewcategory As Chilkat.Xml
                objnewcategory = oXml.NewChild("category", "")
                objnewcategory.AddAttribute("name", categoryname)

                oXml.AddChildTree(objnewcategory)
                oXml.SaveXml(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
            Else
                'Not found
            End If
        Catch

        End Try
    End Sub

    Private Sub txname_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txname.Click
        ' Selecting all on click lets typing replace the preset name in one step.
        txname.SelectAll()
    End Sub

    Private Sub msgAddBookmarklet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msgAddBookmarklet2.Click

    End Sub
End Class
