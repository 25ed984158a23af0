Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' AES (256-bit key, ECB, PKCS7) for the values the program keeps encrypted: passwords,
''' company and licence fields. The key is the SHA-256 of the key text the caller passes. The
''' same text and key always give the same Base64 result, because callers look rows up by the
''' encrypted value.
''' </summary>
Module Mod_enc
    Private Function aesnesnesi(ByVal anahtar_ As String) As Aes
        Dim aesx As Aes = Aes.Create()
        Using sha As SHA256 = SHA256.Create()
            aesx.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(If(anahtar_, "")))
        End Using
        aesx.Mode = CipherMode.ECB
        aesx.Padding = PaddingMode.PKCS7
        Return aesx
    End Function
    ''' <summary>
    ''' Encrypts the text.
    ''' </summary>
    Public Function AES_Encrypt(ByVal input As String, ByVal pass As String) As String
        Using aesx As Aes = aesnesnesi(pass)
            Dim veri() As Byte = Encoding.UTF8.GetBytes(If(input, ""))
            Using sifrele As ICryptoTransform = aesx.CreateEncryptor()
                Return Convert.ToBase64String(sifrele.TransformFinalBlock(veri, 0, veri.Length))
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Decrypts text made by AES_Encrypt with the same key text; text that is not such a value
    ''' (or a wrong key) gives an empty result.
    ''' </summary>
    Public Function AES_Decrypt(ByVal input As String, ByVal pass As String) As String
        Try
            Using aesx As Aes = aesnesnesi(pass)
                Dim veri() As Byte = Convert.FromBase64String(If(input, ""))
                Using coz As ICryptoTransform = aesx.CreateDecryptor()
                    Return Encoding.UTF8.GetString(coz.TransformFinalBlock(veri, 0, veri.Length))
                End Using
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
