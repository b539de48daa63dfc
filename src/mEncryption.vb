Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts the texts the program keeps in its XML files (passwords in users.xml, search items,
''' recorded login fields). AES keyed from the given string; the result is Base64, so it is safe
''' as XML content. Decrypt(Encrypt(s, k), k) gives s back.
''' </summary>
Public Module mEncryption
    Private Function CreateCipher(ByVal key As String) As Aes
        Dim a As Aes = Aes.Create()
        Dim k As Byte() = Encoding.UTF8.GetBytes(If(key, ""))
        Using sha As SHA256 = SHA256.Create()
            a.Key = sha.ComputeHash(k)
        End Using
        Using md As MD5 = MD5.Create()
            a.IV = md.ComputeHash(k)
        End Using
        Return a
    End Function

    Public Function Encrypt(ByVal text As String, ByVal key As String) As String
        Using a As Aes = CreateCipher(key), t As ICryptoTransform = a.CreateEncryptor()
            Dim plain As Byte() = Encoding.UTF8.GetBytes(If(text, ""))
            Return Convert.ToBase64String(t.TransformFinalBlock(plain, 0, plain.Length))
        End Using
    End Function

    ''' <summary>
    ''' An empty text (no value stored, e.g. a user without password) gives "".
    ''' </summary>
    Public Function Decrypt(ByVal text As String, ByVal key As String) As String
        If text = "" Then Return ""
        Using a As Aes = CreateCipher(key), t As ICryptoTransform = a.CreateDecryptor()
            Dim data As Byte() = Convert.FromBase64String(If(text, ""))
            Return Encoding.UTF8.GetString(t.TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function
End Module
