''' <summary>
''' Side window listing downloads; clicking PictureBox2 closes it.
''' </summary>
Public Class frmDownloadSide
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub
End Class
