' Process-wide state shared by the forms and modules: the current profile and search values, plus
' FTP settings that default to an anonymous connection to the local host on port 21.
Imports Xceed.FileSystem
Imports Xceed.Ftp

Module ModDeclarations

    Public WebDirection As String
    Public sFindText As String
    Public CurUser As Integer
    ''' <summary>
    ''' CurUserName names the folder under profiles that the favorites code reads and writes.
    ''' </summary>
    Public CurUserName As String
    Public CurEncText As String
    Public NewProfileCategory As String

    Public m_hostAddress As String = "localhost"
    Public m_hostPort As Integer = 21
    Public m_anonymousConnection As Boolean = True
    Public m_userName As String = "anonymous"
    Public m_password As String = "guest"
    Public WithEvents m_asyncFtpClient As AsyncFtpClient
    Public m_proxyAddress As String = String.Empty
    Public m_proxyPort As Integer = 8080
    Public m_proxyUserName As String = String.Empty
    Public m_proxyPassword As String = String.Empty
    Public m_preventUpdate As Boolean = False

End Module
