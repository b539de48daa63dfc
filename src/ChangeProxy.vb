Imports DevComponents.DotNetBar
Public Class ChangeProxy
    ''' <summary>
    ''' Holds the item given to Mostrar, whose Downloader settings Button1_Click writes back, so
    ''' Mostrar must run before the button is clicked.
    ''' </summary>
    Private Si As RapidShareItem
    Public Sub Mostrar(ByVal S As RapidShareItem)
        Si = S
        txt_proxy.Text = S.Downloader.Proxy
        txt_port.Text = S.Downloader.ProxyPort
        CheckBox1.Checked = S.Downloader.UseProxy
        Me.Show()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty proxy host stops the save and flags the field; a filled one clears any earlier
        ' flag.
        If txt_proxy.Text = String.Empty Then
            ErrorP.SetError(txt_proxy, msgWritwProxyURL.Text)
            Exit Sub
        Else
            ErrorP.SetError(txt_proxy, String.Empty)
        End If
        If txt_port.Text = String.Empty Then
            MsgBox(msgDefaultProxyPort.Text, MsgBoxStyle.Information)
            ' An empty port defaults to 80 after notifying the user.
            txt_port.Text = 80
        End If
        If CheckBox1.Checked Then

            Dim pingOk As Boolean
            ' Only the host is pinged, and only when the proxy is enabled; an exception counts as
            ' unreachable, keeping the form open.
            Try
                pingOk = My.Computer.Network.Ping(txt_proxy.Text)
            Catch ex As Exception
                pingOk = False
            End Try
            If pingOk = False Then
                MsgBox(msgProxyDoesntWork.Text, MsgBoxStyle.Critical)
                txt_proxy.Focus()
                txt_proxy.SelectAll()
                Exit Sub
            End If
        End If
        ' Settings change only after every check passes.
        Si.Downloader.Proxy = txt_proxy.Text
        Si.Downloader.ProxyPort = txt_port.Text
        Si.Downloader.UseProxy = CheckBox1.Checked
        Me.Close()
    End Sub

    Private Sub ChangeProxy_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
End Class
