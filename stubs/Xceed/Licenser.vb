' Stand-in for Xceed's licensing entry points (Xceed.Ftp, Xceed.Zip): LicenseKey is a plain property.
' No key is checked here and none is made.
Namespace Xceed.Ftp
    Public NotInheritable Class Licenser
        Public Shared Property LicenseKey As String
    End Class
End Namespace

Namespace Xceed.Zip
    Public NotInheritable Class Licenser
        Public Shared Property LicenseKey As String
    End Class
End Namespace
