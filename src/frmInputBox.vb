''' <summary>
''' On OK, copies non-empty input into NewProfileCategory and closes; empty input leaves the earlier
''' value unchanged.
''' </summary>
Public Class frmInputBox

    Private Sub frmInputBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click


        If txInput.Text = "" Then

        Else
            NewProfileCategory = txInput.Text

        End If
        Me.Close()


    End Sub
End Class
