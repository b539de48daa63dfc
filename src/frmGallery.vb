''' <summary>
''' Shows the current user's gallery PNG files in a grid by name without extension and lets the user
''' mark them for deletion. Clicking a cell in column 1 hides and disposes the first
''' HydraMain.gallery sub-item whose Tag equals the name. It also appends the file's full path and a
''' "|" separator to My.Application.GalleryfilesToDelete. The row then shows "#DELETED#". The file
''' itself is never deleted here; it is only recorded in that list.
''' </summary>
Public Class frmGallery

    Private Sub frmGallery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the folder is missing, the grid is left as it was, not cleared.
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\profiles\" & CurUserName & "\Gallery") Then
                Dim gallery As New System.IO.DirectoryInfo(Application.StartupPath & "\profiles\" & CurUserName & "\Gallery")
                Dim gallfiles() As System.IO.FileInfo
                gallfiles = gallery.GetFiles
                Dim a = 0
                Dim fileName As String
                Dim itemName As String
                Dim rowI As Integer
                Dim row As DataGridViewRow
                dgItems.Rows.Clear()
                For a = 0 To gallfiles.Length - 1
                    fileName = gallfiles(a).Name
                    ' EndsWith is case-sensitive here, so a name like "x.PNG" is skipped.
                    If fileName.EndsWith(".png") Then
                        ' The four characters of ".png" are dropped, so "sunset.png" becomes
                        ' "sunset".
                        itemName = fileName.Substring(0, fileName.Length - 4)
                        dgItems.Rows.Add()
                        rowI = dgItems.Rows.Count - 1 ' Mono's GetLastRow(None) matches no row
                        row = dgItems.Rows(rowI)
                        row.Cells(0).Value = itemName
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgItems_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgItems.CellContentClick
        Try
            If e.ColumnIndex = 1 Then
                Dim itemName As String = dgItems.Rows(e.RowIndex).Cells(0).Value
                ' The sentinel stops a second click from appending the same path twice.
                If itemName <> "#DELETED#" Then
                    Dim a = 0
                    For a = 0 To HydraMain.gallery.SubItems.Count - 1
                        If HydraMain.gallery.SubItems(a).Tag = itemName Then
                            HydraMain.gallery.SubItems(a).Visible = False
                            HydraMain.gallery.SubItems(a).Dispose()
                            Exit For
                        End If
                    Next
                    itemName &= ".png"
                    ' For user "bob" and item "sunset", this appends
                    ' StartupPath\profiles\bob\Gallery\sunset.png followed by "|".
                    My.Application.GalleryfilesToDelete &= Application.StartupPath & "\profiles\" & CurUserName & "\Gallery\" & itemName & "|"
                    dgItems.Rows(e.RowIndex).Cells(0).Value = "#DELETED#"
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
