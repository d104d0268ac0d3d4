''' <summary>
''' Encrypts text with Triple DES and returns it as Base64, and Decrypt reverses this. The key is
''' the MD5 hash of a passphrase. Each call sets the key and mode on one shared provider before it
''' transforms any data.
''' </summary>
Public Class cCrypt
    Private Shared _des As New System.Security.Cryptography.TripleDESCryptoServiceProvider
    Private Shared _md5 As New System.Security.Cryptography.MD5CryptoServiceProvider

    Private Function MD5Hash(ByVal value As String) As Byte()
        Return _md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(value))
    End Function

    Public Function Encrypt(ByVal stringToEncrypt As String, ByVal key As String) As String
        Dim buff() As Byte = System.Text.Encoding.UTF8.GetBytes(stringToEncrypt)
        ' The 16-byte MD5 digest serves directly as a two-key Triple DES key.
        _des.Key = MD5Hash(key)
        _des.Mode = System.Security.Cryptography.CipherMode.ECB
        Return Convert.ToBase64String(_des.CreateEncryptor().TransformFinalBlock(buff, 0, buff.Length))
    End Function

    Public Function Decrypt(ByVal PMencryptedString As String, ByVal PMkey As String) As String
        Try
            Dim buff() As Byte = Convert.FromBase64String(PMencryptedString)
            _des.Key = MD5Hash(PMkey)
            _des.Mode = System.Security.Cryptography.CipherMode.ECB
            Return System.Text.Encoding.UTF8.GetString _
            (_des.CreateDecryptor().TransformFinalBlock(buff, 0, buff.Length))
        Catch ex As Exception
            ' Malformed Base64, or padding rejected under a different passphrase, returns an empty
            ' string instead of an exception.
            Return ""
        End Try
    End Function
End Class
