''' <summary>
''' Holds a user name and password in public fields that prefill the boxes on load; only OK copies
''' the edited boxes back, so closing any other way leaves the fields unchanged.
''' </summary>
Public Class winLogin
    Public Loc_UserName As String = "anonymous"
    Public Loc_Password As String = ""
    Private Sub winLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUserName.Text = Loc_UserName
        txtPassword.Text = Loc_Password
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Loc_UserName = txtUserName.Text
        Loc_Password = txtPassword.Text
        Me.Close()
    End Sub
End Class
