''' <summary>
''' Declares a class whose Load handler is empty, so loading it runs no code of its own.
''' </summary>
Public Class FavoritesOrganizer

    Private Sub FavoritesOrganizer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
