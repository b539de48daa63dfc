' The saved web forms manager lists WebForms.xml by url, shows a form's fields and removes a form.
Public Class WebFormsTests
    <Fact>
    Public Sub WebFormsManager_ListsShowsAndRemovesSavedForms()
        Using p As New ProfileFolder
            Dim file As String = p.FilePath("WebForms.xml")
            ' Two forms are written: the login form with two fields and the mail form with one, so
            ' selecting the first row below must give two field rows.
            System.IO.File.WriteAllText(file, "<forms>" &
                "<Form url=""http://127.0.0.1/login"" name=""Login""><ITEM><type>text</type><name>user</name><contents>alice</contents></ITEM><ITEM><type>password</type><name>pw</name><contents>secret</contents></ITEM></Form>" &
                "<Form url=""http://127.0.0.1/mail"" name=""Mail""><ITEM><type>text</type><name>to</name><contents>bob</contents></ITEM></Form></forms>")
            Using dialog As New Hydra.frmWebForms
                dialog.Show()
                ' The urls are expected in the same order as the Form elements in the file.
                Assert.Equal(New String() {"http://127.0.0.1/login", "http://127.0.0.1/mail"}, dialog.lstForms.Items.Cast(Of System.Windows.Forms.ListViewItem)().Select(Function(i) i.Text).ToArray())
                ' Remove with nothing selected changes nothing.
                dialog.btnRemove.PerformClick()
                Assert.Equal(2, dialog.lstForms.Items.Count)

                dialog.lstForms.Items(0).Selected = True
                ' Each field row is joined as type|name|contents, from the item's text and its
                ' first two subitems, so one string checks all three columns.
                Dim fields = dialog.lstFormContents.Items.Cast(Of System.Windows.Forms.ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(2).Text).ToArray()
                Assert.Equal(New String() {"text|user|alice", "password|pw|secret"}, fields)

                ' Row 0 is still selected, so this press removes the login form.
                dialog.btnRemove.PerformClick()
                Assert.Equal(1, dialog.lstForms.Items.Count)
            End Using
            ' The file is read back after the dialog is disposed, so the removal must have been
            ' written to disk, not only taken from the list.
            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Assert.Equal(New String() {"http://127.0.0.1/mail"}, saved.SelectNodes("/forms/Form").Cast(Of System.Xml.XmlElement)().Select(Function(f) f.GetAttribute("url")).ToArray())
        End Using
    End Sub
End Class
