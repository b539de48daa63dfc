''' <summary>Shows an error that the program caught: its message and the details.</summary>
Public Class frmError
    ''' <summary>The error to show; set before the form is shown.</summary>
    Public err As Exception

    Private Sub frmError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If err Is Nothing Then Exit Sub
        lblMessage.Text = err.Message
        txDetails.Text = err.ToString
    End Sub
End Class
