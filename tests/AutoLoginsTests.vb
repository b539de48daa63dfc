' The auto-login recorder keeps each recorded login in the profile's logins.xml (through the Chilkat.Xml stand-in).
Public Class AutoLoginsTests
    <Fact>
    Public Sub SaveToDatabase_AppendsTheLoginToTheProfilesLoginsXml()
        Dim user As String = "test-" & Guid.NewGuid().ToString("N")
        Dim folder As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "profiles", user)
        Dim file As String = Path.Combine(folder, "logins.xml")
        Directory.CreateDirectory(folder)
        System.IO.File.WriteAllText(file, "<logins><login><entereddata>bob</entereddata><starturl>http://127.0.0.1/a</starturl><endurl>http://127.0.0.1/b</endurl><clickon>go</clickon></login></logins>")
        Try
            Hydra.ModDeclarations.CurUserName = user
            Dim login As New Hydra.clAutoLogins()
            login.StartURL = "http://127.0.0.1/login"
            login.EndURL = "http://127.0.0.1/home"
            login.ClickOn = "submit"
            login.EnteredData.Add("alice")
            login.EnteredData.Add("secret")
            login.SaveToDatabase()

            Dim saved As New System.Xml.XmlDocument()
            saved.Load(file)
            Dim logins = saved.SelectNodes("/logins/login")
            Assert.Equal(2, logins.Count)
            Assert.Equal("bob", logins(0).SelectSingleNode("entereddata").InnerText)
            Assert.Equal("alicesecret", logins(1).SelectSingleNode("entereddata").InnerText)
            Assert.Equal("http://127.0.0.1/login", logins(1).SelectSingleNode("starturl").InnerText)
            Assert.Equal("http://127.0.0.1/home", logins(1).SelectSingleNode("endurl").InnerText)
            Assert.Equal("submit", logins(1).SelectSingleNode("clickon").InnerText)
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
