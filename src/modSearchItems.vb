''' <summary>
''' Exposes one public parameterless routine, and calling it performs no action.
''' </summary>
Module modSearchItems

    Public Sub InitializeSearchItems()

    End Sub

End Module
