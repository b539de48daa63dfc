''' <summary>
''' Small find balloon over the main window: searches the active document for the typed text.
''' </summary>
Public Class BalloonSearch
    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind.Click
        My.Forms.HydraMain.SearchActiveDocument(txSearch.Text)
    End Sub

    Private Sub txSearch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            My.Forms.HydraMain.SearchActiveDocument(txSearch.Text)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
