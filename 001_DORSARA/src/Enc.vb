Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Symmetric encryption of text: AES with a key from KeyString and an IV from IVString. The same
''' text, key and IV always give the same Base64 result, which the licence checks compare.
''' </summary>
Public Class Enc
    Public Enum PDSAEncryptionType
        rsaStandard
    End Enum

    Public Property IVString As String
    Public Property KeyString As String

    Public Function Encrypt(ByVal aText As String, ByVal aType As PDSAEncryptionType) As String
        Using wAes As Aes = CreateAes()
            Dim wBytes() As Byte = Encoding.UTF8.GetBytes(aText)
            Return Convert.ToBase64String(wAes.CreateEncryptor().TransformFinalBlock(wBytes, 0, wBytes.Length))
        End Using
    End Function

    Public Function Decrypt(ByVal aText As String, ByVal aType As PDSAEncryptionType) As String
        Using wAes As Aes = CreateAes()
            Dim wBytes() As Byte = Convert.FromBase64String(aText)
            Return Encoding.UTF8.GetString(wAes.CreateDecryptor().TransformFinalBlock(wBytes, 0, wBytes.Length))
        End Using
    End Function

    Private Function CreateAes() As Aes
        Dim wAes As Aes = Aes.Create()
        wAes.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(KeyString))
        wAes.IV = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(IVString))
        Return wAes
    End Function
End Class
