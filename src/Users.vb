''' <summary>
''' Stores a user's name, password and integer credentials value, each behind a read/write property
''' that passes values through unchanged, so empty strings, Nothing and any integer are all
''' accepted.
''' </summary>
Public Class Users
    Private UserName As String
    Private UserPWD As String
    Private UserCredentials As Integer

    Public Property _UserPWD() As String
        Get
            Return UserPWD
        End Get
        Set(ByVal Value As String)
            UserPWD = Value
        End Set
    End Property
    Public Property _UserName() As String
        Get
            Return UserName
        End Get
        Set(ByVal Value As String)
            UserName = Value
        End Set
    End Property
    Public Property _UserCredentials() As Integer
        Get
            Return UserCredentials
        End Get
        Set(ByVal Value As Integer)
            UserCredentials = Value
        End Set
    End Property
End Class
