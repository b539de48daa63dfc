''' <summary>
''' Program-wide services.
''' </summary>
Public Class AppManager
    ''' <summary>
    ''' Mails an error report to the developer, to the same address and server as the Feedback
    ''' form. The user has already agreed; a failure to send is ignored.
    ''' </summary>
    Public Shared Sub SendErrorInfo(ByVal stackTrace As String, ByVal message As String, ByVal targetSite As String)
        Try
            Dim version As String = "Build:" & My.Application.Info.Version.Build & " Major: " & My.Application.Info.Version.Major & " Minor: " & My.Application.Info.Version.Minor
            Using mail As New System.Net.Mail.MailMessage
                mail.From = New System.Net.Mail.MailAddress("errors@feedback-service.example", "Hydra error report")
                mail.To.Add(New System.Net.Mail.MailAddress("errors@feedback-service.example", version))
                mail.Subject = "Error report: " & message
                mail.Body = "Message: " & message & vbNewLine & "Target site: " & targetSite & vbNewLine & vbNewLine & "Stack trace:" & vbNewLine & stackTrace
                mail.IsBodyHtml = False
                Dim smtp As New System.Net.Mail.SmtpClient(My.Settings.FeedbackMailServer)
                smtp.Port = My.Settings.FeedbackMailPort
                smtp.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
                smtp.Send(mail)
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Class
