' Lists the category folders under the Extras folder beside the executable and unzips a chosen zip
' archive into the selected one. On load, each subfolder name fills the combo box and the first is
' selected. The browse button puts one chosen .zip path into txArchive. OK extracts the archive
' only when both the target folder and the archive exist, then closes. ButtonX1 closes the form
' without extracting, and errors appear in message boxes.
Imports DevComponents.DotNetBar
Public Class frmExtractProfile
    Private Sub frmExtractProfile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim a = 0
            Dim d As String
            Dim di As System.IO.DirectoryInfo
            cbCategories.Items.Clear()
            For a = 0 To My.Computer.FileSystem.GetDirectories((Application.StartupPath & "\Extras")).Count - 1
                d = My.Computer.FileSystem.GetDirectories((Application.StartupPath & "\Extras"))(a)
                ' DirectoryInfo supplies only the last path segment, so "...\Extras\Maps" is
                ' listed as "Maps".
                di = New System.IO.DirectoryInfo(d)
                cbCategories.Items.Add(di.Name)
            Next
            ' The guard keeps an empty folder list from causing an out-of-range selection.
            If cbCategories.Items.Count > 0 Then cbCategories.SelectedIndex = 0
        Catch ex As Exception
            ' A missing Extras folder makes GetDirectories throw, and the error appears here with
            ' the combo left empty.
            MessageBoxEx.Show(ex.Message, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Private Sub btnChooseprofileArchive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChooseprofileArchive.Click
        Dim myDialog As OpenFileDialog = New OpenFileDialog()
        myDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        myDialog.Multiselect = False
        myDialog.Filter = "Zip archives(*.zip)|*.zip"
        myDialog.RestoreDirectory = True
        ' Cancelling leaves any previously chosen path in txArchive.
        If myDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txArchive.Text = myDialog.FileName
        Else : Exit Sub
        End If

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' The combo's text, not its index, names the target, and empty text makes the target
            ' Extras\ itself.
            If IO.Directory.Exists(Application.StartupPath & "\Extras\" & cbCategories.Text) And IO.File.Exists(txArchive.Text) Then
                ' The "*.*" filter extracts every entry; the dialog closes only if Unzip returns
                ' without throwing, and errors are reported.
                Xceed.Zip.QuickZip.Unzip(txArchive.Text, Application.StartupPath & "\Extras\" & cbCategories.Text, New String() {"*.*"})
                Me.Close()

            Else
                ' The form stays open so the user can correct the folder or archive.
                MessageBoxEx.Show("Either file or folder selected cannot be found!", "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            ' If Unzip throws, Close is skipped and the form stays open.
            MessageBoxEx.Show(ex.Message, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

End Class
