Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' DES with an 8-character key (also the IV), the cipher text as Base64: the company fields are
''' stored this way.
''' </summary>
Public Class MyDES
    Public Shared Function Encrypt(ByVal text As String, ByVal key As String) As String
        Dim des As New DESCryptoServiceProvider()
        des.Key = Encoding.ASCII.GetBytes(key)
        des.IV = des.Key
        Dim data() As Byte = Encoding.UTF8.GetBytes(text)
        Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    Public Shared Function Decrypt(ByVal text As String, ByVal key As String) As String
        Dim des As New DESCryptoServiceProvider()
        des.Key = Encoding.ASCII.GetBytes(key)
        des.IV = des.Key
        Dim data() As Byte = Convert.FromBase64String(text)
        Return Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function
End Class
