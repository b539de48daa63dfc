''' <summary>
''' Shows the current user's saved logins from profiles\&lt;user&gt;\logins.xml under the startup
''' folder, one row per child of the XML root, labelled with its start URL. Selecting a row reloads
''' the file, finds the first entry with that start URL and shows its entered data, start URL and
''' end URL. Double-clicking that detail row splits the entered data into name/value pairs and
''' decrypts each value with the user name. Removing deletes the matching entry, saves the file and
''' asks HydraMain to reload its login pages.
''' </summary>
Public Class frmLogins

    Friend Sub InitializeLogins()

        Try
            ' When the file is missing the list is not cleared, so any rows already shown stay.
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml") Then
                'clear existing list
                lstForms.Items.Clear()
                lstForms.ResetHeaderHandler()


                Dim xfile As New Chilkat.Xml
                xfile.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml")

                Dim xSub As Chilkat.Xml
                xSub = xfile.FirstChild()
                ' Walks only the direct children of the root, so each child element becomes
                ' exactly one row, in file order.
                Do Until xSub Is Nothing
                    'add this form to the list
                    Dim litem As New ListViewItem
                    litem.Text = xSub.GetChildContent("starturl")
                    lstForms.Items.Add(litem)

                    xSub = xSub.NextSibling()
                Loop
            End If


        Catch ex As Exception
            ' Any failure while reading the file is shown in the modal error dialog instead of
            ' propagating to the caller.
            Dim myError As New frmError
            myError.err = ex
            myError.ShowDialog()
        End Try

    End Sub

    Private Sub lstForms_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstForms.SelectedIndexChanged
        ' Unlike the other handlers, errors here are skipped silently rather than shown in
        ' frmError.
        On Error Resume Next
        lstFormContents.Items.Clear()
        lstFormContents.ResetHeaderHandler()

        If lstForms.SelectedItems(0).Text <> "" Then

            ' The file is re-read on every selection, so the details reflect what is on disk now
            ' rather than what was loaded into the list.
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml") Then
                Dim xfile As New Chilkat.Xml
                xfile.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml")

                Dim refXml As New Chilkat.Xml
                Dim WhatToFind As String = lstForms.SelectedItems(0).Text
                ' Passing Nothing searches from the start of the document, so refXml is the first
                ' starturl element with that text, or Nothing.
                refXml = xfile.SearchForContent(Nothing, "starturl", WhatToFind)

                If Not refXml Is Nothing Then
                    'content found
                    Dim parentXml As New Chilkat.Xml
                    ' The parent is the login entry itself, whose entereddata, starturl and endurl
                    ' children fill the detail row.
                    parentXml = refXml.GetParent

                    Dim litem As New ListViewItem
                    litem.Text = parentXml.GetChildContent("entereddata")
                    Dim sitem1 As New ListViewItem.ListViewSubItem
                    Dim sitem2 As New ListViewItem.ListViewSubItem
                    sitem1.Text = parentXml.GetChildContent("starturl")
                    sitem2.Text = parentXml.GetChildContent("endurl")
                    litem.SubItems.Add(sitem1)
                    litem.SubItems.Add(sitem2)
                    lstFormContents.Items.Add(litem)

                End If
            End If
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            If lstForms.SelectedItems(0).Text <> "" Then

                If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml") Then
                    Dim xfile As New Chilkat.Xml
                    xfile.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml")

                    Dim refXml As Chilkat.Xml
                    ' Like the lookup on selection, this matches the starturl element, so the
                    ' first login with that start URL is removed.
                    refXml = xfile.SearchForContent(Nothing, "starturl", lstForms.SelectedItems(0).Text)

                    ' If no entry matches, the file is still saved unchanged and the row is still
                    ' removed from the list.
                    If Not refXml Is Nothing Then
                        'content found, delete this form
                        refXml.GetParent.RemoveFromTree()
                    End If
                    ' Positions xfile at the document root so SaveXml writes the whole tree.
                    xfile.GetRoot2()
                    xfile.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml")
                    'remove from listview
                    lstForms.SelectedItems(0).Remove()

                    'refresh
                    HydraMain.readLoginPages()
                End If

            End If
        Catch ex As Exception
            Dim myError As New frmError
            myError.err = ex
            myError.ShowDialog()
        End Try
    End Sub

    Private Sub frmLogins_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lstForms.ResetHeaderHandler()
        InitializeLogins()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub lstFormContents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFormContents.DoubleClick
        Try
            If lstFormContents.SelectedItems(0).Text <> "" Then
                'show the stored field names and values
                Dim DataList As String = ""
                Dim sText As String = lstFormContents.SelectedItems(0).Text
                ' Drops the final character before splitting; for example "a|x$b|y$" becomes
                ' "a|x$b|y", giving the pieces "a|x" and "b|y".
                sText = sText.Substring(0, sText.Length - 1)
                Dim pairs() As String = sText.Split("$"c)
                For Each s As String In pairs
                    Dim nameAndValue() As String = s.Split("|"c)
                    Dim FieldName As String = nameAndValue(0)
                    ' A piece without "|" throws here, and the Catch then shows the error.
                    Dim FieldValue As String = Decrypt(nameAndValue(1), CurUserName)
                    ' Pairs whose name is empty or whose decrypted value is empty are left out of
                    ' the message.
                    If FieldName <> "" And FieldValue <> "" Then
                        DataList &= "Name: " & FieldName & " - Value: " & FieldValue & vbCrLf
                    End If
                Next
                DevComponents.DotNetBar.MessageBoxEx.Show(DataList, "Form Contents", MessageBoxButtons.OK)

            End If
        Catch ex As Exception
            Dim myError As New frmError
            myError.err = ex
            myError.ShowDialog()
        End Try

    End Sub

    Private Sub lstFormContents_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFormContents.SelectedIndexChanged

    End Sub
End Class
