''' <summary>
''' Splash form that starts Timer1 on load and closes itself after fifteen ticks, or earlier when
''' CloseMe is called.
''' </summary>
Public NotInheritable Class HydraSplash

    Private tickCount As Integer

    Private Sub HydraSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Timer1.Start()
    End Sub

    Public Sub CloseMe()
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tickCount += 1
        ' The delay is fifteen times Timer1's interval.
        If tickCount >= 15 Then
            Me.Close()
        End If
    End Sub

End Class
