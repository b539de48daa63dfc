''' <summary>
''' Shows the progress of backing up or restoring the profile's files.
''' </summary>
Public Class ZipProgessForm
    ''' <summary>
    ''' Shows the file being handled and the percentage done (0-100).
    ''' </summary>
    Public Sub ShowProgress(ByVal fileName As String, ByVal percent As Integer)
        lblFile.Text = fileName
        pbProgress.Value = Math.Max(0, Math.Min(100, percent))
    End Sub
End Class
