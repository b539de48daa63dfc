''' <summary>
''' getAccounts resizes the mail-account array to four empty slots, indices 0 to 3.
''' </summary>
Public Class Accounts
    Private mAccounts() As clsMailAccounts
    Private Sub getAccounts()
        ReDim mAccounts(3)
    End Sub

End Class
