Public Class EncryptionTests
    ' Login stores a password with mEncryption.Encrypt(pwd, CurEncText) as XML content of users.xml and
    ' checks it with mEncryption.Decrypt; search items are written with Encrypt and read back with
    ' mEncryption.Decrypt, all with the key "Hydra".
    <Fact>
    Public Sub EncryptedText_SurvivesXmlAndDecryptsWithTheSameKey()
        Dim secret As String = "pa<ss> & ""wörd"""
        Dim stored As New System.Xml.XmlDocument()
        stored.LoadXml("<users><user><pwd/></user></users>")
        stored.SelectSingleNode("//pwd").InnerText = Hydra.mEncryption.Encrypt(secret, "Hydra")
        Dim reread As New System.Xml.XmlDocument()
        reread.LoadXml(stored.OuterXml)
        Dim cipher As String = reread.SelectSingleNode("//pwd").InnerText
        Assert.NotEqual(secret, cipher)
        Assert.Matches("^[A-Za-z0-9+/=]+$", cipher)
        Assert.Equal(secret, Hydra.mEncryption.Decrypt(cipher, "Hydra"))
    End Sub
End Class
