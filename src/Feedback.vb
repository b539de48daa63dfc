' Collects a user's name, email, subject, message and web address, checks them, and sends them as
' a plain-text email over SMTP. The send button runs IsValid first and calls SendMail only when
' every check passes. A successful send shows a thank-you text taken from a control and closes the
' form. The mail server and port come from application settings.
Imports DevComponents.DotNetBar

Public Class Feedback
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If IsValid() Then
            If SendMail() Then
                MsgBox(msgBoxThankyouForFeedback.Text, MsgBoxStyle.Exclamation)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks fields in the order name, email, subject, content and stops at the first failure,
    ''' marking that control on the error provider; each passing field clears the provider, so at
    ''' most one error shows at a time.
    ''' </summary>
    Public Function IsValid() As Boolean
        If txt_name.TextLength <= 0 Then
            ErrorP.SetError(txt_name, "Please enter you name")
            Return False
        Else
            ErrorP.Clear()
        End If

        If txt_mail.TextLength <= 0 Then
            ErrorP.SetError(txt_mail, "Your email is required..")
            Return False
        ElseIf Not System.Text.RegularExpressions.Regex.IsMatch(txt_mail.Text, "([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})") Then
            ErrorP.SetError(txt_mail, "Enter a VALID mail address.")
            Return False
        Else
            ErrorP.Clear()
        End If

        If combo_subject.Text = String.Empty Then
            ErrorP.SetError(combo_subject, "The reason of this feedback..")
            Return False
        Else
            ErrorP.Clear()
        End If

        If txt_content.TextLength <= 0 Then
            ErrorP.SetError(txt_content, "No content?")
            Return False
        Else
            ErrorP.Clear()
        End If
        Return True
    End Function
    ''' <summary>
    ''' The recipient's display name carries the build, major and minor version numbers, e.g.
    ''' "Build:3 Major: 1 Minor: 2". Any exception, whether MailAddress rejects an address or Send
    ''' fails, becomes one generic message and False, so the form stays open.
    ''' </summary>
    Public Function SendMail() As Boolean
        Try

            Dim MailM As New System.Net.Mail.MailMessage
            MailM.From = New System.Net.Mail.MailAddress(txt_mail.Text, txt_name.Text)
            MailM.To.Add(New System.Net.Mail.MailAddress("errors@feedback-service.example", "Build:" & My.Application.Info.Version.Build & " Major: " & My.Application.Info.Version.Major & " Minor: " & My.Application.Info.Version.Minor))
            MailM.Subject = combo_subject.Text
            ' The body is the message, a blank line, then the web and email fields, so the
            ' sender's address also appears in the text.
            MailM.Body = txt_content.Text & vbNewLine & vbNewLine & "Web: " & txt_web.Text & vbNewLine & "Email: " & txt_mail.Text
            MailM.IsBodyHtml = False
            Dim sMTP As New System.Net.Mail.SmtpClient(My.Settings.FeedbackMailServer)
            sMTP.Port = My.Settings.FeedbackMailPort
            sMTP.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
            sMTP.Send(MailM)
            Return True
        Catch E As Exception
            MsgBox("Error! Check the fields...", MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Because the form disposes itself on close, the same instance can't be shown again and
    ''' callers need a new Feedback each time.
    ''' </summary>
    Private Sub Feedback_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Feedback_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub msgBoxThankyouForFeedback_Click(sender As System.Object, e As System.EventArgs) Handles msgBoxThankyouForFeedback.Click

    End Sub
End Class
