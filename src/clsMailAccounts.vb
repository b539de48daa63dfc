''' <summary>
''' Holds one mail account's settings: display and account names, address, login credentials, two
''' servers with ports and SSL flags, an owner user number and a default flag. The constructor
''' routes almost every argument through the public properties, so the setters that reject empty
''' strings (AccountName, Email, UserName, Server1, Server2) throw ArgumentException before an
''' instance is returned. MailType applies the same check, but the constructor writes its backing
''' field directly.
''' </summary>
Public Class clsMailAccounts
    Private Type As String
    Private mailName, mailAddress, mailUserName, mailPassword As String
    Private mailSPA As Boolean
    Private mailRememberPWD As Boolean
    Private mailServer1 As String
    Private mailServer2 As String
    Private mailPort1 As Integer
    Private mailPort2 As Integer
    Private mailSSL1 As Boolean
    Private mailSSL2 As Boolean
    Private mailAccountName As String
    Private mailUser As Integer
    Private mailDefault As Boolean

    ''' <summary>
    ''' Assignment order decides which error surfaces first: an empty AccountName throws before
    ''' anything else is checked, while an empty Server2 throws only after the earlier values were
    ''' set. Ports default to 0 and SSL flags to False when omitted.
    ''' </summary>
    Public Sub New(ByVal AccountName As String, ByVal Type As String, ByVal Name As String, ByVal Email As String, ByVal UserName As String, ByVal Password As String, ByVal Spa As Boolean, ByVal RememberPWD As Boolean, ByVal Server1 As String, ByVal Server2 As String, ByVal User As Integer, ByVal mDefault As Boolean, Optional ByVal Port1 As Integer = 0, Optional ByVal Port2 As Integer = 0, Optional ByVal SSL1 As Boolean = False, Optional ByVal SSL2 As Boolean = False)
        Me.AccountName = AccountName
        ' Me.Type is the private field, not the MailType property, so an empty or Nothing type is
        ' accepted here.
        Me.Type = Type
        Me.Name = Name
        Me.Email = Email
        Me.UserName = UserName
        Me.Password = Password
        Me.SPA = Spa
        Me.RememberPWD = RememberPWD
        Me.Server1 = Server1
        Me.Server2 = Server2
        ' Ports are stored without range checks, so 0 or negative values pass through unchanged.
        Me.Port1 = Port1
        Me.Port2 = Port2
        Me.SSL1 = SSL1
        Me.SSL2 = SSL2
        Me.User = User
        Me.mDefault = mDefault
    End Sub
    Public Property mDefault() As Boolean
        Get
            Return mailDefault
        End Get
        Set(ByVal Value As Boolean)
            mailDefault = Value
        End Set
    End Property
    Public Property User() As Integer
        Get
            Return mailUser
        End Get
        Set(ByVal Value As Integer)
            mailUser = Value
        End Set
    End Property
    Public Property AccountName() As String
        Get
            Return mailAccountName
        End Get
        Set(ByVal Value As String)
            ' In VB a Nothing string compares equal to "", so Nothing is rejected as well; on
            ' rejection the stored name keeps its previous value.
            If Value = "" Then
                Throw New ArgumentException("Invalid Account Name value")
            Else
                mailAccountName = Value
            End If
        End Set
    End Property
    Public Property SSL2() As Boolean
        Get
            Return mailSSL2
        End Get
        Set(ByVal Value As Boolean)
            mailSSL2 = Value
        End Set
    End Property
    Public Property SSL1() As Boolean
        Get
            Return mailSSL1
        End Get
        Set(ByVal Value As Boolean)
            mailSSL1 = Value
        End Set
    End Property
    Public Property Port2() As Integer
        Get
            Return mailPort2
        End Get
        Set(ByVal Value As Integer)
            mailPort2 = Value
        End Set
    End Property
    Public Property Port1() As Integer
        Get
            Return mailPort1
        End Get
        Set(ByVal Value As Integer)
            mailPort1 = Value
        End Set
    End Property
    Public Property Server2() As String
        Get
            Return mailServer2
        End Get
        Set(ByVal Value As String)
            ' Same empty-or-Nothing rule as Server1; only the exception message differs.
            If Value = "" Then
                Throw New ArgumentException("Invalid SMTP Server value")
            Else
                mailServer2 = Value
            End If
        End Set
    End Property
    Public Property Server1() As String
        Get
            Return mailServer1
        End Get
        Set(ByVal Value As String)
            If Value = "" Then
                Throw New ArgumentException("Invalid Server Address")
            Else
                mailServer1 = Value
            End If
        End Set
    End Property
    Public Property RememberPWD() As Boolean
        Get
            Return mailRememberPWD
        End Get
        Set(ByVal Value As Boolean)
            mailRememberPWD = Value
        End Set
    End Property
    Public Property SPA() As Boolean
        Get
            Return mailSPA
        End Get
        Set(ByVal Value As Boolean)
            mailSPA = Value
        End Set
    End Property
    ''' <summary>
    ''' No check here: the password is kept and returned exactly as given, empty included.
    ''' </summary>
    Public Property Password() As String
        Get
            Return mailPassword
        End Get
        Set(ByVal Value As String)
            mailPassword = Value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return mailUserName
        End Get
        Set(ByVal Value As String)
            ' Rejects empty or Nothing, so every constructed account has a non-empty user name.
            If Value = "" Then
                Throw New ArgumentException("Invalid user name value")
            Else
                mailUserName = Value
            End If
        End Set
    End Property
    Public Property Email() As String
        Get
            Return mailAddress
        End Get
        Set(ByVal Value As String)
            ' Only emptiness is checked; any non-empty text is accepted as the address.
            If Value = "" Then
                Throw New ArgumentException("Invalid e-mail address exception...")
            Else
                mailAddress = Value
            End If
        End Set
    End Property
    Public Property Name() As String
        Get
            Return mailName
        End Get
        Set(ByVal Value As String)
            mailName = Value
        End Set
    End Property
    Public Property MailType() As String
        Get
            Return Type
        End Get
        Set(ByVal Value As String)
            ' Rejects empty or Nothing here, unlike the constructor, which bypasses this setter.
            If Value = "" Then
                Throw New ArgumentException("You must choose a valid mailbox type...")
            Else
                Type = Value
            End If
        End Set
    End Property
    Public Sub SaveToXml()

    End Sub
End Class
