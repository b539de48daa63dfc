''' <summary>Security information of the active tab: its address, whether the connection is encrypted, and how.</summary>
Public Class frmSecInfo

    ''' <summary>
    ''' The labels refresh on Load and on every change of visibility, so reopening the form shows
    ''' the tab that is active at that moment.
    ''' </summary>
    Private Sub frmSecInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, MyBase.VisibleChanged
        Dim browser As exBrowser = ActiveBrowser()
        If browser Is Nothing OrElse browser.Url Is Nothing Then
            lblAddress.Text = ""
            lblConnection.Text = "No page is open."
            lblEncryption.Text = ""
            Exit Sub
        End If
        lblAddress.Text = browser.Url.ToString
        ' Only the https scheme counts as encrypted.
        If browser.Url.Scheme = Uri.UriSchemeHttps Then
            lblConnection.Text = "Encrypted (" & browser.Url.Host & ")"
        Else
            lblConnection.Text = "Not encrypted: what you send to this site can be read by others."
        End If
        lblEncryption.Text = browser.EncryptionLevel.ToString
    End Sub
End Class
