''' <summary>
''' Loads the browser control with the address in WebDirection when the form opens; the back menu
''' does nothing.
''' </summary>
Public Class Browse

    Private Sub Browse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        browse1.Navigate(WebDirection)


    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
 
    End Sub
End Class
