''' <summary>
''' Shows an image, collects a typed code, and writes it to the given item's Code under a countdown.
''' Mostrar stores the image, item and countdown, then shows the form; Shown starts the timer, and
''' each tick lowers the count and relabels the button. Enter, the OK button, or a timeout with text
''' present submits the code, while a timeout with an empty box closes without setting Code.
''' </summary>
Public Class ImageCode
    Dim secondsLeft As Integer
    Dim CurrentItem As RapidShareItem

    Public Sub Mostrar(ByVal Img As Image, ByVal Time As Integer, ByVal lw As RapidShareItem)
        PictureBox1.Image = Img
        ' Counts down from three seconds less than Time: Time 30 sets secondsLeft to 27, the first tick
        ' shows "OK (26)", and time runs out after 27 ticks.
        Me.secondsLeft = Time - 3
        Me.CurrentItem = lw
        Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        secondsLeft -= 1
        Button1.Text = "OK (" & secondsLeft & ")"
        If secondsLeft <= 0 Then
            If txt_code.Text <> String.Empty Then
                ' Submitting on timeout keeps typed text instead of discarding it.
                Button1_Click(Button1, New EventArgs)
            Else
                Close()
            End If
        End If
    End Sub

    Private Sub ImageCode_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' After this the instance cannot be shown again, so each prompt needs a new ImageCode.
        Dispose()
    End Sub

    Private Sub ImageCode_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Timer1.Start()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txt_code.Text = String.Empty Then
            MsgBox("Insert the code!", MsgBoxStyle.Exclamation)
        Else
            ' Relies on Mostrar having set CurrentItem first.
            CurrentItem.Code = txt_code.Text
            Close()
        End If
    End Sub

    Private Sub txt_code_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_code.KeyUp
        If e.KeyCode = Keys.Enter Then Button1_Click(Button1, New EventArgs)
    End Sub

    Private Sub ImageCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
