' Stand-in for Xceed's asynchronous FTP client (Xceed.Ftp.AsyncFtpClient). The program only creates
' it and sets the object that its events are raised on; its FTP transfers go through
' System.Net.FtpWebRequest (FTP_Download.vb, FTP_FileDownload.vb), so no transfer member is called here.
Imports System.ComponentModel

Namespace Xceed.Ftp
    Public Class AsyncFtpClient
        Public Property SynchronizingObject As ISynchronizeInvoke
    End Class
End Namespace
