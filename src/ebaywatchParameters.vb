''' <summary>
''' Asks what the eBay watcher sidebar should watch. The values are kept in parameters.xml beside
''' the sidebar page (Helpers\SideBars\ebaywatch), which reads them; the last ones are shown again.
''' </summary>
Public Class ebaywatchParameters
    Friend Shared ReadOnly Property ParametersFile() As String
        Get
            Return Application.StartupPath & "\Helpers\SideBars\ebaywatch\parameters.xml"
        End Get
    End Property

    Private Sub ebaywatchParameters_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            If IO.File.Exists(ParametersFile) Then
                Dim doc As XDocument = XDocument.Load(ParametersFile)
                txKeywords.Text = CStr(doc.Root.Element("keywords"))
                txMaxPrice.Text = CStr(doc.Root.Element("maxprice"))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ParametersFile))
            Dim doc As New XDocument(New XElement("parameters", New XElement("keywords", txKeywords.Text), New XElement("maxprice", txMaxPrice.Text)))
            doc.Save(ParametersFile)
        Catch ex As Exception
        End Try
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
