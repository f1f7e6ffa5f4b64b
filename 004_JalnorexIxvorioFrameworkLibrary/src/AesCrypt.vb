Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' 文字列の AES 暗号化と復号(MyNumber の NumberEncoder、NumberDecoder が使う)。
''' 鍵文字列から鍵(SHA-256)と IV(MD5)を作るので、同じ値と鍵からは同じ暗号文になる。
''' 暗号文は Base64 文字列。空文字列と Nothing は空文字列のまま。
''' </summary>
Public Module AesCrypt

    ''' <summary>
    ''' Builds the key and the IV from the same UTF-8 key string: SHA-256 gives the 32-byte key and
    ''' MD5 the 16-byte IV. A given key string therefore always gives the same pair, which is how
    ''' AesDecryptString rebuilds it. A Nothing key makes GetBytes throw.
    ''' </summary>
    Private Function CreateAes(ByVal key As String) As Aes
        Dim aes As Aes = Aes.Create()
        Dim keyBytes As Byte() = Encoding.UTF8.GetBytes(key)
        Using sha As SHA256 = SHA256.Create()
            aes.Key = sha.ComputeHash(keyBytes)
        End Using
        Using md5 As MD5 = MD5.Create()
            aes.IV = md5.ComputeHash(keyBytes)
        End Using
        ' Encryption and decryption both use these settings; changing the mode or the padding
        ' makes existing ciphertexts unreadable.
        aes.Mode = CipherMode.CBC
        aes.Padding = PaddingMode.PKCS7
        Return aes
    End Function

    ''' <summary>平文を key で暗号化して Base64 文字列で返す。</summary>
    Public Function AesString(ByVal value As String, ByVal key As String) As String
        ' Empty and Nothing both return empty, so an empty result does not tell the two apart.
        If String.IsNullOrEmpty(value) Then
            Return String.Empty
        End If
        Using aes As Aes = CreateAes(key)
            Using encryptor As ICryptoTransform = aes.CreateEncryptor()
                Dim plain As Byte() = Encoding.UTF8.GetBytes(value)
                ' PKCS7 pads to whole 16-byte blocks. For example, a 5-byte UTF-8 value becomes 16
                ' bytes, which is 24 Base64 characters.
                Return Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length))
            End Using
        End Using
    End Function

    ''' <summary>AesString の Base64 文字列を key で復号して返す。</summary>
    Public Function AesDecryptString(ByVal value As String, ByVal key As String) As String
        If String.IsNullOrEmpty(value) Then
            Return String.Empty
        End If
        Using aes As Aes = CreateAes(key)
            Using decryptor As ICryptoTransform = aes.CreateDecryptor()
                ' Text that is not Base64 throws FormatException; a different key usually fails
                ' the padding check with CryptographicException.
                Dim cipher As Byte() = Convert.FromBase64String(value)
                Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cipher, 0, cipher.Length))
            End Using
        End Using
    End Function

End Module
