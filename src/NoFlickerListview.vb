''' <summary>
''' Turns on double buffering for a ListView so its redraws don't flicker.
''' </summary>
Public Class NoFlickerListview
    Inherits System.Windows.Forms.ListView

    Public Sub New()
        DoubleBuffered = True
    End Sub
End Class
