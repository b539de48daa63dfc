Imports System.Windows.Forms

' The gallery manager lists the profile's Gallery\*.png by host and queues the ones deleted for
' removal at the next start.
Public Class GalleryTests
    <Fact>
    Public Sub GalleryManager_ListsPicturesAndQueuesDeletedOnes()
        ' The queued path below is built from the startup folder and p.User, so the profile is
        ' expected under StartupPath\profiles\<User>.
        Using p As New ProfileFolder
            Dim gallery As String = p.FilePath("Gallery")
            Directory.CreateDirectory(gallery)
            ' One picture per host; the notes.txt written next is not a .png and must stay out of
            ' the list.
            For Each host In {"127.0.0.1", "localhost"}
                Using bmp As New System.Drawing.Bitmap(64, 64)
                    bmp.Save(Path.Combine(gallery, host & ".png"), System.Drawing.Imaging.ImageFormat.Png)
                End Using
            Next
            File.WriteAllText(Path.Combine(gallery, "notes.txt"), "")
            ' The delete queue is application-wide, so it is emptied first and again after
            ' reading, keeping other tests' entries out.
            Hydra.My.MyProject.Application.GalleryfilesToDelete = ""
            Using dialog As New Hydra.frmGallery
                dialog.Show()
                ' Names are sorted because the grid's row order is not what is checked.
                Dim names = dialog.dgItems.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(s) s).ToList()
                Assert.Equal(New String() {"127.0.0.1", "localhost"}, names)
                Dim row As Integer = dialog.dgItems.Rows.Cast(Of DataGridViewRow)().ToList().FindIndex(Function(r) CStr(r.Cells(0).Value) = "localhost")
                ' A click on the name column deletes nothing; the delete column queues the file once.
                ProfileFolder.Handle(dialog, "dgItems_CellContentClick", New DataGridViewCellEventArgs(0, row))
                ProfileFolder.Handle(dialog, "dgItems_CellContentClick", New DataGridViewCellEventArgs(1, row))
                ' The second delete click lands on a row already marked #DELETED#.
                ProfileFolder.Handle(dialog, "dgItems_CellContentClick", New DataGridViewCellEventArgs(1, row))
                Assert.Equal("#DELETED#", dialog.dgItems.Rows(row).Cells(0).Value)
            End Using
            Dim queued = Hydra.My.MyProject.Application.GalleryfilesToDelete
            Hydra.My.MyProject.Application.GalleryfilesToDelete = ""
            ' Each queued path ends with "|", so one deletion gives exactly one
            ' "...\Gallery\localhost.png|".
            Assert.Equal(System.Windows.Forms.Application.StartupPath & "\profiles\" & p.User & "\Gallery\localhost.png|", queued)
        End Using
    End Sub
End Class
