' Stand-in for the Internet Explorer shell helper (SHDocVw.ShellUIHelper). IE's dialogs and the
' Windows desktop are not to be had here, so its methods do nothing.
Namespace SHDocVw

    Public Class ShellUIHelper

        Public Function ShowBrowserUI(bstrName As String, pvarIn As Object) As Object
            Return Nothing
        End Function

        Public Sub AddDesktopComponent(URL As String, Type As String)
        End Sub

    End Class

End Namespace
