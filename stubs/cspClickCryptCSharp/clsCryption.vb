' Stand-in for the maker's cspClickCryptCSharp library: the health-insurance encryption that modCommon uses
' when setup row 171 says H. AES-256 with a key derived from the caller's key; text in, Base64 text out, so that
' the result fits a TEXT column and a quoted SQL literal. Written for jalveNex, not the maker's code.
Namespace cspClickCryptCSharp

    Public Class clsCryption

        ' The folder names where the maker's library keeps its key files; this stand-in keeps none.
        Public Function encryptFromHiraEncryption(key As String, value As String, path As String) As String
            If String.IsNullOrEmpty(value) Then Return ""
            Using aes As Aes = CreateAes(key)
                aes.GenerateIV()
                Dim plain As Byte() = Encoding.UTF8.GetBytes(value)
                Dim cipher As Byte() = aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
                Dim all(aes.IV.Length + cipher.Length - 1) As Byte
                aes.IV.CopyTo(all, 0)
                cipher.CopyTo(all, aes.IV.Length)
                Return Convert.ToBase64String(all)
            End Using
        End Function

        Public Function decryptFromHiraEncryption(key As String, value As String, path As String) As String
            If String.IsNullOrEmpty(value) Then Return ""
            Dim all As Byte() = Convert.FromBase64String(value)
            Using aes As Aes = CreateAes(key)
                Dim iv(15) As Byte
                Array.Copy(all, iv, 16)
                aes.IV = iv
                Dim plain As Byte() = aes.CreateDecryptor().TransformFinalBlock(all, 16, all.Length - 16)
                Return Encoding.UTF8.GetString(plain)
            End Using
        End Function

        Private Shared Function CreateAes(key As String) As Aes
            Dim aes As Aes = Aes.Create()
            Using sha As SHA256 = SHA256.Create()
                aes.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(key))
            End Using
            aes.Mode = CipherMode.CBC
            aes.Padding = PaddingMode.PKCS7
            Return aes
        End Function
    End Class
End Namespace
