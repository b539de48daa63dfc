''' <summary>
''' Declares a class with no members, fields or behavior.
''' </summary>
Public Class AutoLogins

End Class
