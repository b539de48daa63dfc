''' <summary>
''' Form exposing RichTextBox1's text through the Data property, letting callers fill or read it
''' directly.
''' </summary>
Public Class Form2

    Public Property Data() As String
        Get
            Return RichTextBox1.Text
        End Get
        Set(ByVal value As String)
            RichTextBox1.Text = value
        End Set
    End Property

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
