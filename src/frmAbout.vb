''' <summary>
''' "About Hydra": the program's name, version and description.
''' </summary>
Public Class frmAbout
    ''' <summary>
    ''' Fills the labels from the assembly information. The description box keeps its designer text
    ''' when the assembly has no description.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lblProduct.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
        If My.Application.Info.Description <> "" Then txDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
