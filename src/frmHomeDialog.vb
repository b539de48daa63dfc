''' <summary>
''' Lets the user view and change the home page. On load the label shows the current
''' HydraMain.Homepage. OK checks the text box with IsURL, sets HydraMain.Homepage, and then writes
''' it to the "home" element of the current user's Settings.xml if that file exists. The in-memory
''' value is set before the file is touched, so it stays changed even if the XML load or save fails.
''' </summary>
Public Class frmHomeDialog
    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ByVal url As String)
        InitializeComponent()
        ' Pre-fills the text box; OK still runs this value through IsURL before accepting it.
        TextBox1.Text = url
    End Sub

    Private Sub frmHomeDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any error while building the label is swallowed, so the dialog still opens with the
            ' label's designer text.
            Label2.Text = Label2.Text & " - " & HydraMain.Homepage
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            If IsURL(TextBox1.Text) = True _
            Then
                HydraMain.Homepage = TextBox1.Text

                ' When no settings file exists, the new home page is kept only in memory and
                ' nothing is written.
                If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") = True Then

                    Dim ChilkatXml As New Chilkat.Xml
                    If ChilkatXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") = False Then
                        Throw New System.IO.IOException(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    End If
                    ChilkatXml.UpdateChildContent("home", HydraMain.Homepage)

                    With ChilkatXml
                        .GetRoot2()
                    End With

                    'Save the XML.
                    If ChilkatXml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") = False Then
                        Throw New System.IO.IOException(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    End If
                End If
            Else
                DevComponents.DotNetBar.MessageBoxEx.Show("Please enter a valid URL and then try again! Thank you!", "URL Not Valid", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Reached only with a valid URL; a failed load or save throws first, so the dialog
            ' stays open behind the warning.
            Me.Close()
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("The home page could not be saved to your settings: " & ex.Message, "Home Page Not Saved", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
