''' <summary>
''' Modal rename dialog: Mostrar keeps the RapidShareItem and shows its old name, and confirming
''' copies a non-empty new name into the item's Text.
''' </summary>
Public Class ChangeFilename

    Dim Si As RapidShareItem

    Public Sub Mostrar(ByVal Old As String, ByVal S As RapidShareItem)
        Si = S
        txt_old.Text = Old
        Me.ShowDialog()
    End Sub

    Private Sub ChangeFilename_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing here makes each instance single-use.
        Me.Dispose()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' An empty name keeps the dialog open with an error marker and leaves the item unchanged.
        If txt_new.Text = String.Empty Then
            ErrorP.SetError(txt_new, msgChFilenameSetNewName.Text)
        Else
            Si.Text = txt_new.Text
            Me.Close()
        End If
    End Sub

    Private Sub ChangeFilename_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
