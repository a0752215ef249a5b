Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts and decrypts text with AES, keyed by the SHA-256 hash of a key string. The result is
''' Base64 text of the random IV followed by the cipher text.
''' </summary>
Public Module CryptographyModule

    Public Function EncryptString(ByVal text As String, ByVal key As String) As String
        Using aes As Aes = CreateAes(key)
            aes.GenerateIV()
            Using stream As New MemoryStream()
                stream.Write(aes.IV, 0, aes.IV.Length)
                Using crypto As New CryptoStream(stream, aes.CreateEncryptor(), CryptoStreamMode.Write)
                    Dim data As Byte() = Encoding.UTF8.GetBytes(text)
                    crypto.Write(data, 0, data.Length)
                End Using
                Return Convert.ToBase64String(stream.ToArray())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Throws when the text is no Base64 or too short, and (but for rare chance) when it was
    ''' encrypted with another key or damaged in its last block.
    ''' </summary>
    Public Function DecryptString(ByVal text As String, ByVal key As String) As String
        Dim data As Byte() = Convert.FromBase64String(text)
        Using aes As Aes = CreateAes(key)
            Dim iv(aes.BlockSize \ 8 - 1) As Byte
            Array.Copy(data, iv, iv.Length)
            aes.IV = iv
            Using decryptor As ICryptoTransform = aes.CreateDecryptor()
                Dim plain As Byte() = decryptor.TransformFinalBlock(data, iv.Length, data.Length - iv.Length)
                Return Encoding.UTF8.GetString(plain)
            End Using
        End Using
    End Function

    Private Function CreateAes(ByVal key As String) As Aes
        Dim aes As Aes = Aes.Create()
        Using sha As SHA256 = SHA256.Create()
            aes.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(key))
        End Using
        Return aes
    End Function

End Module
