''' <summary>A small browser window for a pop-up the user chose to open; it opens its url.</summary>
Public Class PopupWindow
    Private _url As String = ""

    ''' <summary>The address to open (an http or javascript: URL); opened when set on a shown window, else on Load.</summary>
    Public Property url() As String
        Get
            Return _url
        End Get
        Set(ByVal value As String)
            _url = value
            If IsHandleCreated Then wb.Navigate2(_url)
        End Set
    End Property

    Private Sub PopupWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _url <> "" Then wb.Navigate2(_url)
    End Sub

    Private Sub wb_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.DocumentTitleChanged
        If wb.DocumentTitle <> "" Then Me.Text = wb.DocumentTitle
    End Sub
End Class
