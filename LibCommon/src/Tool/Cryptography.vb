Imports System.Security.Cryptography
Imports System.Text

Namespace Tool
    ''' <summary>
    ''' 暗号化
    ''' </summary>
    ''' <remarks>AES over the UTF-8 text, with the key and IV derived from the key string; the result is Base64.</remarks>
    Public Class Cryptography

        ''' <summary>
        ''' The salt is fixed, so one key string always derives the same key and IV; Encrypt and
        ''' Decrypt rely on this to agree.
        ''' </summary>
        Private Shared ReadOnly SALT As Byte() = Encoding.UTF8.GetBytes("LibCommon.Tool.Cryptography")

        Public Shared Function Encrypt(ByVal text As String, ByVal key As String) As String
            Using aes As Aes = CreateAes(key), enc As ICryptoTransform = aes.CreateEncryptor()
                ' Nothing is encrypted as the empty string, so the result is never Nothing.
                Dim data As Byte() = Encoding.UTF8.GetBytes(If(text, String.Empty))
                Return Convert.ToBase64String(enc.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function

        Public Shared Function Decrypt(ByVal text As String, ByVal key As String) As String
            Using aes As Aes = CreateAes(key), dec As ICryptoTransform = aes.CreateDecryptor()
                ' Accepts only Base64 such as Encrypt returns; text that is not Base64 throws
                ' here.
                Dim data As Byte() = Convert.FromBase64String(text)
                Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function

        Private Shared Function CreateAes(ByVal key As String) As Aes
            Dim aes As Aes = Aes.Create()
            ' This is PBKDF2 with 1000 iterations, and a Nothing key is taken as empty.
            Using derive As New Rfc2898DeriveBytes(If(key, String.Empty), SALT, 1000)
                aes.Key = derive.GetBytes(32)
                ' This is read after the key, so the IV is the next 16 bytes of the same derived
                ' stream.
                aes.IV = derive.GetBytes(16)
            End Using
            Return aes
        End Function

    End Class
End Namespace
