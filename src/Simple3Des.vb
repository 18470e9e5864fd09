''' <summary>
''' Encrypts and decrypts the diary's text with Triple DES under a key taken from the password.
''' </summary>
Public NotInheritable Class Simple3Des

    Private TripleDes As New Security.Cryptography.TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)
        'The key comes from the password's hash, the initialization vector from a fixed one
        TripleDes.Key = TruncateHash(key, TripleDes.KeySize \ 8)
        TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
    End Sub

    Private Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim sha1 As New Security.Cryptography.SHA1CryptoServiceProvider
        Dim hash() As Byte = sha1.ComputeHash(Text.Encoding.Unicode.GetBytes(key))
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Public Function EncryptData(ByVal plaintext As String) As String
        Dim plainBytes() As Byte = Text.Encoding.Unicode.GetBytes(plaintext)
        Dim cryptBytes() As Byte = TripleDes.CreateEncryptor().TransformFinalBlock(plainBytes, 0, plainBytes.Length)
        'Base64 so that the text file can hold it
        Return Convert.ToBase64String(cryptBytes)
    End Function

    'Throws CryptographicException when the password is wrong (the padding does not check out)
    Public Function DecryptData(ByVal encryptedtext As String) As String
        Dim cryptBytes() As Byte = Convert.FromBase64String(encryptedtext)
        Dim plainBytes() As Byte = TripleDes.CreateDecryptor().TransformFinalBlock(cryptBytes, 0, cryptBytes.Length)
        Return Text.Encoding.Unicode.GetString(plainBytes)
    End Function
End Class
